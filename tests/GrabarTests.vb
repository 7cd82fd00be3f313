''' <summary>Grabar (ACEPTAR CAMBIOS) y cancelar, y las reglas en que se apoyan.</summary>
Public Class GrabarTests
    Inherits PruebaPantalla

    <Fact>
    Public Sub Aceptar_GrabaLosDatosYAlReabrirSeVen()
        Dim pantalla = AbrirPantalla()
        ' The apostrophe checks that a quote inside the name survives both the save and the reload
        ' unchanged.
        Escribir(pantalla, "txt_nombre", "L'Empresa Nueva")
        Escribir(pantalla, "txt_web", "www.nueva.es")
        ' Option buttons and check boxes are set directly, because only text boxes need the
        ' KeyPress that Escribir sends.
        Buscar(Of RadioButton)(pantalla, "rd_noincluidos").Checked = True
        Buscar(Of CheckBox)(pantalla, "Check_A5").Checked = True
        ' 40 is above the last invoice issued (25), so the number passes the check in Aceptar.
        Escribir(pantalla, "txtNumFacInicial", "40")
        Aceptar(pantalla)

        ' After a save the screen goes back to its idle set of buttons: ACEPTAR is hidden, and
        ' Salir and the delete-data button are shown again.
        Assert.False(Buscar(Of Button)(pantalla, "bt_aceptar").Visible)
        Assert.True(Buscar(Of Button)(pantalla, "bt_salir").Visible)
        Assert.True(Buscar(Of Button)(pantalla, "bt_eliminardatosprueba").Visible)
        pantalla = Reabrir(pantalla)
        Assert.Equal("L'Empresa Nueva", Buscar(Of TextBox)(pantalla, "txt_nombre").Text)
        Assert.Equal("www.nueva.es", Buscar(Of TextBox)(pantalla, "txt_web").Text)
        Assert.True(Buscar(Of RadioButton)(pantalla, "rd_noincluidos").Checked)
        Assert.True(Buscar(Of CheckBox)(pantalla, "Check_A5").Checked)
        ' A4 and A5 exclude each other, so ticking A5 must leave A4 unticked after the reload.
        Assert.False(Buscar(Of CheckBox)(pantalla, "Check_A4").Checked)
        Assert.Equal("40", Buscar(Of TextBox)(pantalla, "txtNumFacInicial").Text)
    End Sub

    <Fact>
    Public Sub Aceptar_NumeroDeFacturaNoMayorQueElUltimo_AvisaYNoLoGraba()
        Dim pantalla = AbrirPantalla()
        ' 25 equals the last number issued in the sample data, so it is not greater. One warning
        ' is shown, and FacturaVenta keeps its stored text "26".
        Escribir(pantalla, "txtNumFacInicial", "25")
        Dim avisos = Aceptar(pantalla)

        Assert.Single(avisos)
        Assert.Equal("26", Leer("SELECT factura FROM FacturaVenta"))
    End Sub

    <Fact>
    Public Sub Aceptar_BoletaSoloConDobleNumeracion()
        Dim pantalla = AbrirPantalla()
        ' The sample data starts with double numbering ticked, so the boleta number is saved.
        Escribir(pantalla, "txtBoletaInicial", "15")
        Escribir(pantalla, "txtNumFacInicial", "30")
        Aceptar(pantalla)
        Assert.Equal("15", Leer("SELECT factura FROM BoletaVenta"))
        Assert.Equal("30", Leer("SELECT factura FROM FacturaVenta"))

        ' With double numbering off, the new boleta value 20 is ignored and 15 stays stored. The
        ' invoice number 31 is still above the 30 saved before, so the save itself goes through.
        Buscar(Of CheckBox)(pantalla, "chkDobleNumeracion").Checked = False
        Escribir(pantalla, "txtBoletaInicial", "20")
        Escribir(pantalla, "txtNumFacInicial", "31")
        Aceptar(pantalla)
        Assert.Equal("15", Leer("SELECT factura FROM BoletaVenta"))
    End Sub

    <Fact>
    Public Sub DobleNumeracion_MuestraLasBoletasYSeGraba()
        Dim pantalla = AbrirPantalla()
        Dim doble = Buscar(Of CheckBox)(pantalla, "chkDobleNumeracion")
        Assert.True(doble.Checked)
        Assert.True(Buscar(Of TextBox)(pantalla, "txtBoletaInicial").Visible)

        ' Unticking hides the boleta box at once and counts as a change, which shows ACEPTAR.
        doble.Checked = False
        Assert.False(Buscar(Of TextBox)(pantalla, "txtBoletaInicial").Visible)
        Assert.True(Buscar(Of Button)(pantalla, "bt_aceptar").Visible)
        Aceptar(pantalla)

        pantalla = Reabrir(pantalla)
        Assert.False(Buscar(Of CheckBox)(pantalla, "chkDobleNumeracion").Checked)
        Assert.False(Buscar(Of TextBox)(pantalla, "txtBoletaInicial").Visible)
    End Sub

    <Fact>
    Public Sub TamañoPapel_SeComportaComoOpcionesYSeGraba()
        Dim pantalla = AbrirPantalla()
        ' Ticking Check_10 unticks A4 and A5, the way option buttons behave.
        Buscar(Of CheckBox)(pantalla, "Check_10").Checked = True
        Assert.False(Buscar(Of CheckBox)(pantalla, "Check_A4").Checked)
        Assert.False(Buscar(Of CheckBox)(pantalla, "Check_A5").Checked)
        Aceptar(pantalla)

        ' TK1 is the value the test expects stored for Check_10.
        Assert.Equal("TK1", Leer("SELECT ESPR_PATH_IMG FROM EmpresaImpresion"))
        pantalla = Reabrir(pantalla)
        Assert.True(Buscar(Of CheckBox)(pantalla, "Check_10").Checked)
    End Sub

    <Fact>
    Public Sub Cancelar_RecargaDeLaBaseDeDatos()
        Dim pantalla = AbrirPantalla()
        Escribir(pantalla, "txt_nombre", "Otro nombre")
        Buscar(Of CheckBox)(pantalla, "Check_A5").Checked = True
        ' Cancel reloads from the database. The unsaved name and A5 are dropped, the sample's A4
        ' is ticked again, the cancel button hides, and the stored name is left as it was.
        Buscar(Of Button)(pantalla, "bt_cancelar").PerformClick()

        Assert.Equal("Empresa de Ejemplo S.L.", Buscar(Of TextBox)(pantalla, "txt_nombre").Text)
        Assert.True(Buscar(Of CheckBox)(pantalla, "Check_A4").Checked)
        Assert.False(Buscar(Of Button)(pantalla, "bt_cancelar").Visible)
        Assert.Equal("Empresa de Ejemplo S.L.", Leer("SELECT Nombre FROM DatosEmpresaFacturacion"))
    End Sub
End Class
