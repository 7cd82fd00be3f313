''' <summary>
''' Opens the screen against the sample database and checks what it loads: the company name and tax
''' ID, a next invoice number one above the last issued (last 25, so 26 in the box and in the
''' label), and the visible delete-test-data button. It then opens the screen a second time to show
''' that Instance returns the same window while the first is still open.
''' </summary>
Public Class PantallaTests
    Inherits PruebaPantalla

    <Fact>
    Public Sub Instance_MuestraLosDatosDeLaEmpresaDeEjemplo()
        Dim pantalla = AbrirPantalla()

        Assert.Equal("Empresa de Ejemplo S.L.", Buscar(Of TextBox)(pantalla, "txt_nombre").Text)
        Assert.Equal("B12345678", Buscar(Of TextBox)(pantalla, "txt_nif").Text)
        Assert.Equal("26", Buscar(Of TextBox)(pantalla, "txtNumFacInicial").Text)
        Assert.Equal("Su Ultimo Número es :25", Buscar(Of Label)(pantalla, "lb_ultimonumero").Text)
        Assert.True(Buscar(Of Button)(pantalla, "bt_eliminardatosprueba").Visible)
        Assert.Same(pantalla, AbrirPantalla())
    End Sub
End Class
