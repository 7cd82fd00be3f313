''' <summary>Casillas de TicketBAI, VERI*FACTU y facturas rectificativas.</summary>
Public Class FacturacionElectronicaTests
    Inherits PruebaPantalla

    ''' <summary>
    ''' Changing Checked triggers the form's handler while Responder runs, and each dialog it opens
    ''' is answered with the given button. The call returns only once those modal dialogs have
    ''' closed.
    ''' </summary>
    Private Function Marcar(ByVal casilla As CheckBox, ByVal valor As Boolean, ByVal boton As String) As List(Of Form)
        Return Responder(Sub() casilla.Checked = valor, Sub(f) Pulsar(f, boton))
    End Function

    <Fact>
    Public Sub TicketBai_ActivadoQuedaMarcadoYQuitaVeriFactuSinAviso()
        ' VeriFactu starts switched on, so that turning TicketBAI on has something to turn off.
        Ejecutar("UPDATE Parametros SET Valor = 'SI' WHERE Parametro = 'AutoFirma VeriFactu'")
        Dim pantalla As frmPrincipal = Nothing
        ' Opening the screen inside Responder proves that no dialog shows while it loads. The
        ' variable is assigned inside the lambda, which is why it starts as Nothing.
        Assert.Empty(Responder(Sub() pantalla = AbrirPantalla(), Sub(f) f.Close()))
        Dim veriFactu = Buscar(Of CheckBox)(pantalla, "chkVeriFactu")
        Assert.True(veriFactu.Checked)

        Dim dialogos = Marcar(Buscar(Of CheckBox)(pantalla, "chkTicketBai"), True, "Aceptar")

        ' Only the activation dialog appears: turning VeriFactu off as a side effect brings up no
        ' warning of its own.
        Assert.IsType(Of FacturacionElectronicaPV.frmActivarTB)(Assert.Single(dialogos))
        Assert.True(Buscar(Of CheckBox)(pantalla, "chkTicketBai").Checked)
        Assert.False(veriFactu.Checked)
        Assert.True(Buscar(Of Button)(pantalla, "bt_aceptar").Visible)
    End Sub

    <Fact>
    Public Sub TicketBai_CanceladoSeDesmarca()
        Dim pantalla = AbrirPantalla()
        Dim ticketBai = Buscar(Of CheckBox)(pantalla, "chkTicketBai")
        ' Answering the activation dialog with Cancelar must undo the tick.
        Marcar(ticketBai, True, "Cancelar")
        Assert.False(ticketBai.Checked)
    End Sub

    <Fact>
    Public Sub TicketBai_AlQuitarloMuestraElAvisoQueSeCierraConSalir()
        ' TicketBAI starts switched on, so that unticking it brings up the removal warning.
        Ejecutar("UPDATE Parametros SET Valor = 'SI' WHERE Parametro = 'AutoFirma TicketBai'")
        Dim pantalla = AbrirPantalla()
        Dim ticketBai = Buscar(Of CheckBox)(pantalla, "chkTicketBai")
        Assert.True(ticketBai.Checked)

        ' The removal warning is answered through its own cmd_Salir button rather than Pulsar, and
        ' the box stays unticked afterwards.
        Dim dialogos = Responder(Sub() ticketBai.Checked = False, Sub(f) Buscar(Of Button)(f, "cmd_Salir").PerformClick())

        Assert.IsType(Of frmAvisoQuitarTB)(Assert.Single(dialogos))
        Assert.False(dialogos(0).Visible)
        Assert.False(ticketBai.Checked)
    End Sub

    <Fact>
    Public Sub TicketBai_SoloGeneraIncidenciaSiCambia()
        Dim pantalla = AbrirPantalla()
        ' The first save changes only the invoice number (30 is above the last issued, 25). It
        ' must log no incidence, so that the row checked later can only come from the TicketBAI
        ' change.
        Escribir(pantalla, "txtNumFacInicial", "30")
        Aceptar(pantalla)
        Assert.Equal(0L, Leer("SELECT COUNT(*) FROM Incidencias"))

        Marcar(Buscar(Of CheckBox)(pantalla, "chkTicketBai"), True, "Aceptar")
        Aceptar(pantalla)

        Assert.Equal("SI", Leer("SELECT Valor FROM Parametros WHERE Parametro = 'AutoFirma TicketBai'"))
        ' The table was empty before the second save, so the first row Leer returns is the
        ' incidence that this save wrote.
        Assert.Equal(70L, Leer("SELECT Codigo FROM Incidencias"))
        Assert.True(Buscar(Of CheckBox)(Reabrir(pantalla), "chkTicketBai").Checked)
    End Sub

    <Fact>
    Public Sub VeriFactu_ActivadoSeGrabaConSuIncidencia()
        ' TicketBAI starts switched on, so activating VeriFactu must clear it, and the save then
        ' stores NO for it.
        Ejecutar("UPDATE Parametros SET Valor = 'SI' WHERE Parametro = 'AutoFirma TicketBai'")
        Dim pantalla = AbrirPantalla()
        Dim dialogos = Marcar(Buscar(Of CheckBox)(pantalla, "chkVeriFactu"), True, "Aceptar")
        Assert.IsType(Of FacturacionElectronicaPV.frmActivarVF)(Assert.Single(dialogos))
        Assert.False(Buscar(Of CheckBox)(pantalla, "chkTicketBai").Checked)
        Aceptar(pantalla)

        Assert.Equal("SI", Leer("SELECT Valor FROM Parametros WHERE Parametro = 'AutoFirma VeriFactu'"))
        Assert.Equal("NO", Leer("SELECT Valor FROM Parametros WHERE Parametro = 'AutoFirma TicketBai'"))
        ' The single save must write both incidence codes, one row each.
        Assert.Equal(2L, Leer("SELECT COUNT(*) FROM Incidencias WHERE Codigo IN (71, 120)"))
    End Sub

    <Fact>
    Public Sub FacturasRectificativas_FueraDeEspañaCancelarDesmarcaYAceptarSeGraba()
        ' With a country other than Spain, the rectifying-invoice box takes TicketBAI's place at
        ' the same location and VeriFactu is hidden.
        Ejecutar("UPDATE DatosEmpresaFacturacion SET Pais = 'Portugal'")
        Dim pantalla = AbrirPantalla()
        Dim rectificativas = Buscar(Of CheckBox)(pantalla, "chkFacturasRect")
        Assert.True(rectificativas.Visible)
        Assert.False(Buscar(Of CheckBox)(pantalla, "chkVeriFactu").Visible)
        Assert.Equal(Buscar(Of CheckBox)(pantalla, "chkTicketBai").Location, rectificativas.Location)

        ' Cancelar first, then Aceptar on the same frmActivarFactRect dialog. Only the accepted
        ' tick is stored by the later save.
        Dim dialogos = Marcar(rectificativas, True, "Cancelar")
        Assert.IsType(Of FacturacionElectronicaPV.frmActivarFactRect)(Assert.Single(dialogos))
        Assert.False(rectificativas.Checked)

        Marcar(rectificativas, True, "Aceptar")
        Aceptar(pantalla)
        Assert.Equal("SI", Leer("SELECT Valor FROM Parametros WHERE Parametro = 'Generar Facturas Rectificativas'"))
    End Sub
End Class
