''' <summary>Arranque sin parámetros, ventana única, salir, tamaño, idioma y avisos.</summary>
Public Class VentanaTests
    Inherits PruebaPantalla

    <Fact>
    Public Sub New_AbreSuConexionYMuestraLaEmpresa()
        ' The parameterless constructor gets no connection from the test and must open its own.
        Dim pantalla As New frmPrincipal()
        pantalla.Show()
        Assert.Equal("Empresa de Ejemplo S.L.", Buscar(Of TextBox)(pantalla, "txt_nombre").Text)
    End Sub

    <Fact>
    Public Sub Instance_UnaSolaVentanaHastaSalirOCerrar()
        Dim pantalla = AbrirPantalla()
        ' While the window is open, Instance hands back the same form.
        Assert.Same(pantalla, AbrirPantalla())

        ' Salir hides the window, and the next Instance builds a new one; closing the window has
        ' the same effect.
        Buscar(Of Button)(pantalla, "bt_salir").PerformClick()
        Assert.False(pantalla.Visible)
        Dim segunda = AbrirPantalla()
        Assert.NotSame(pantalla, segunda)

        segunda.Close()
        Assert.NotSame(segunda, AbrirPantalla())

        ' FrmEliminarDatos.Instance follows the same rule: after Close it builds a new form.
        Dim conexion = UtilidadesNet.ConexionNet.AbrirConexion()._conexion
        Dim desdeEliminar = FrmEliminarDatos.Instance(conexion, "C", "BFEBFBFF000906EA", "ESP")
        desdeEliminar.Show()
        desdeEliminar.Close()
        Assert.NotSame(desdeEliminar, FrmEliminarDatos.Instance(conexion, "C", "BFEBFBFF000906EA", "ESP"))
    End Sub

    <Fact>
    Public Sub ResizeEnd_EscalaLosControlesAlNuevoTamaño()
        Dim pantalla = AbrirPantalla()
        pantalla.WindowState = FormWindowState.Normal
        pantalla.Size = New Size(800, 600)
        Dim nombre = Buscar(Of TextBox)(pantalla, "txt_nombre")
        ' OnResizeBegin takes the 800-pixel width as the starting size. OnResizeEnd at 1000 then
        ' scales by 1000/800 = 1.25, so the box width lands between 1.2 and 1.3 of its old value
        ' after rounding, and the form keeps 1000.
        Disparar(pantalla, "OnResizeBegin", EventArgs.Empty)
        Dim ancho = nombre.Width
        pantalla.Size = New Size(1000, 600)
        Disparar(pantalla, "OnResizeEnd", EventArgs.Empty)

        Assert.InRange(nombre.Width, ancho * 1.2, ancho * 1.3)
        Assert.Equal(1000, pantalla.Width)
    End Sub

    <Fact>
    Public Sub OtroIdioma_TraduceLosTextos()
        ' The stored language is changed as well, because IdiomasNet.TraducirFormulario selects
        ' its Traducciones rows by joining on configuracion.idioma.
        Ejecutar("UPDATE configuracion SET idioma = 'ENG'")
        Dim pantalla = AbrirPantalla("ENG")
        Assert.Equal("Name:", Buscar(Of Label)(pantalla, "lb_nombre").Text)
        Assert.Equal("Company data", pantalla.Text)
    End Sub

    <Fact>
    Public Sub Avisos_SeColoreanYSeCierranConSuBoton()
        Dim conexion = UtilidadesNet.ConexionNet.AbrirConexion()._conexion
        Dim tamaño As New UtilidadesNet.RedimensionarNet(conexion, "C", "P")
        ' Both warnings are built directly with the same connection, a RedimensionarNet and a
        ' 645×384 size. Each is then shown modally under Responder and closed through its
        ' cmd_Salir button.
        Dim avisos As Form() = {New frmAvisoTicketBai(conexion, "C", "P", tamaño, "ESP", Point.Empty, New Size(645, 384)),
                                New frmAvisoQuitarTB(conexion, "C", "P", tamaño, "ESP", Point.Empty, New Size(645, 384))}
        For Each aviso In avisos
            Dim resultado = Responder(Sub() aviso.ShowDialog(), Sub(f) Buscar(Of Button)(f, "cmd_Salir").PerformClick())
            Assert.Same(aviso, Assert.Single(resultado))
            Assert.False(aviso.Visible)
            ' Each warning's background must match the bar colour that ColorearNet returns.
            Assert.Equal(New UtilidadesNet.ColorearNet().ObtenerColor_Barras, aviso.BackColor)
        Next
    End Sub
End Class
