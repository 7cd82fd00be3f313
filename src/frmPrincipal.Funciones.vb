Imports System.Data.OleDb
Imports UtilidadesNet
Imports FacturacionElectronicaPV
Imports FacturacionElectronicaPV.frmActivarTB

Partial Public Class frmPrincipal
    Inherits System.Windows.Forms.Form

#Region "Declaraciones"
    Dim _conexNet As ConexionNet
    Private cambiarCheck As Boolean
    Private _conexion As OleDbConnection
    Private _conBaseInformes As OleDbConnection
    Dim _colorear As ColorearNet
    Dim _disco As String
    Dim _procesador As String
    Dim _anchoorigen As Double
    Dim _altoorigen As Double
    Dim _idiomas As IdiomasNet
    Dim _ColorFuente As Color
#End Region

#Region "Singleton"
    ''' <summary>
    ''' Vble sobre la que se define los objetos del formularios para controlar la instanciación y no abrirlo más de una vez
    ''' </summary>
    ''' <remarks></remarks>
    Private Shared _Instance As frmPrincipal

    Public Shared ReadOnly Property Instance(ByVal conexion As OleDbConnection, ByVal disco As String, _
                                             ByVal proc As String, ByVal idiomaTrad As String) As frmPrincipal
        Get
            ' Only the first call's arguments build the form. Later calls ignore them and just
            ' bring the existing window to the front.
            If _Instance Is Nothing Then
                _Instance = New frmPrincipal(conexion, disco, proc, idiomaTrad)
            Else
                _Instance.Activate()
            End If
            Return _Instance
        End Get
    End Property
#End Region

#Region "Eventos de las casillas"
    ''' <summary>
    ''' cambiarCheck is raised around every change made from code, because setting Checked fires
    ''' CheckedChanged again and would otherwise reopen the activation or removal dialog.
    ''' </summary>
    Private Sub chkTicketBai_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkTicketBai.CheckedChanged
        If Not cambiarCheck Then
            If chkTicketBai.Checked Then
                ' TicketBAI and VeriFactu are mutually exclusive. VeriFactu is cleared under the
                ' flag so its removal warning is not shown.
                cambiarCheck = True
                chkVeriFactu.Checked = False
                cambiarCheck = False
                Dim ubicacion As New Point(0, 0)
                Dim tamaño As New Size(645, 382)
                Dim frm As New FacturacionElectronicaPV.frmActivarTB(_conexNet._conexion, _disco, _procesador, "0", ubicacion, tamaño)
                frm.ShowDialog()
                ' The ShowDialog result is ignored. The box stays ticked only if the dialog set
                ' ActivarTicketbai, so closing it any other way undoes the tick.
                If Not frm.ActivarTicketbai Then
                    cambiarCheck = True
                    chkTicketBai.Checked = False
                    cambiarCheck = False
                End If
            Else
                Dim ubicacion As New Point(0, 0)
                Dim tamaño As New Size(645, 384)
                Dim frmAviso As New frmAvisoQuitarTB(_conexion, _disco, _procesador, _Redimensionar, _idioma, ubicacion, tamaño)
                frmAviso.ShowDialog()
            End If
            ' Any change made by the user puts the form in accept/cancel mode and hides exit and
            ' test-data deletion.
            bt_aceptar.Visible = True
            bt_cancelar.Visible = True
            bt_eliminardatosprueba.Visible = False
            bt_salir.Visible = False
        End If
    End Sub

    Private Sub chkFacturasRect_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkFacturasRect.CheckedChanged
        If Not cambiarCheck Then
            If chkFacturasRect.Checked Then
                Dim ubicacion As New Point(0, 0)
                Dim tamaño As New Size(645, 382)
                Dim frm As New frmActivarFactRect(_conexNet._conexion, _disco, _procesador, _Redimensionar, "0", ubicacion, tamaño)
                ' Only Cancel reverts the tick. Unticking corrective invoices opens no dialog.
                If frm.ShowDialog() = DialogResult.Cancel Then
                    cambiarCheck = True
                    chkFacturasRect.Checked = False
                    cambiarCheck = False
                End If
            End If
            bt_aceptar.Visible = True
            bt_cancelar.Visible = True
            bt_eliminardatosprueba.Visible = False
            bt_salir.Visible = False
        End If
    End Sub

    Private Sub chkVeriFactu_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkVeriFactu.CheckedChanged
        If Not cambiarCheck Then
            If Not cambiarCheck Then
                ' This mirrors the TicketBAI handler with the two boxes swapped.
                If chkVeriFactu.Checked Then
                    cambiarCheck = True
                    chkTicketBai.Checked = False
                    cambiarCheck = False
                    Dim ubicacion As New Point(0, 0)
                    Dim tamaño As New Size(750, 550)
                    Dim frm As New FacturacionElectronicaPV.frmActivarVF(_conexNet._conexion, _disco, _procesador, "0", ubicacion, tamaño)
                    frm.ShowDialog()
                    If Not frm.ActivarVerifactu Then
                        cambiarCheck = True
                        chkVeriFactu.Checked = False
                        cambiarCheck = False
                    End If
                Else
                    Dim ubicacion As New Point(0, 0)
                    Dim tamaño As New Size(645, 384)
                    Dim frmAviso As New FacturacionElectronicaPV.frmAvisoQuitarVF(_conexion, _disco, _procesador, _idioma, ubicacion, tamaño)
                    frmAviso.ShowDialog()
                End If
                bt_aceptar.Visible = True
                bt_cancelar.Visible = True
                bt_eliminardatosprueba.Visible = False
                bt_salir.Visible = False
            End If
        End If
    End Sub
#End Region

#Region "Funciones y Métodos"
    Public Sub lanzarPrincipal()

        'ESPAÑOL
        InitializeComponent()

        'Instanciamos la clase Colorear.
        _colorear = New ColorearNet
        'Coloreamos el formulario.
        _colorear.ColorearFormulario(Me)

        'Redimensionamos el formulario y los controles que lo
        'componen para su visualización en cualquier resolución.
        ' Whatever ObtenerDimensiones leaves in these two fields becomes the reference size for
        ' the first scaling.
        _Redimensionar.ObtenerDimensiones(Me._anchoorigen, Me._altoorigen)

        _Redimensionar.CambiarTamaño(Me, Me.Width, Me.Height, Me._anchoorigen, Me._altoorigen, True)
        ' After scaling, the current size becomes the new reference so later resizes are measured
        ' from here.
        Me._anchoorigen = Me.Width
        Me._altoorigen = Me.Height

        'Obtenemos el color de la fuente para cambiar el color de las etiquetas mas adelante.
        Me._ColorFuente = _colorear.Obtenercolorletra

        color_cajatexto = _colorear.ObtenercolorFondoBoton()


        'CAMBIOS EN EL FORMULARIO POR EL IDIOMA ELEGIDO

        CambiarIdiomas()

    End Sub

    Private Sub CambiarIdiomas()
        '   Si el idioma no está en Español lo traducimos
        If Me._idioma <> "0" Then
            'Instanciamos la claseidiomas.
            _idiomas = New IdiomasNet
            _idiomas.TraducirFormulario(_conexion, Me)
        End If
    End Sub

    Public Sub AbroConexionInformes()
        'PARA CONECTAR LA BD DE INFORMES
        'EXTRAEMOS RUTA DEL EJECUTABLE PARA ENCONTRAR LA BASE DE DATOS
        '   RUTA GENERAL
        Dim cadena_conexion = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & _
                              System.Windows.Forms.Application.StartupPath & "\Deploy\BD\Contabilidad.mdb;"

        ' The connection is only created here, not opened.
        _conBaseInformes = New OleDbConnection(cadena_conexion)
    End Sub

    Private Sub abrirFormularioAbrirBD()
        Dim FileD As New OpenFileDialog
        FileD.Title = "Selecciona la ubicación del fichero .mdb"
        FileD.InitialDirectory = "C:\SOPORTE CLIENTE EJEMPLO\PRODUCTOS (15-05-2018)"
        FileD.Filter = "Mdb files|*.mdb|Accdb files|*.accdb"
        FileD.FilterIndex = 2
        'restaura el directorio actual antes de cerrar el de selección de archivo
        FileD.RestoreDirectory = True
        If (FileD.ShowDialog() = DialogResult.OK) Then

            Try
                Dim appath = FileD.FileName
                If appath.Length > 0 Then
                    Dim cadena_conexion = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & appath
                    Dim conexionNueva As New OleDbConnection(cadena_conexion)
                    Try
                        ' If opening fails, the error goes on to the message below and _conexion
                        ' keeps the connection it had.
                        conexionNueva.Open()
                        _conexion = conexionNueva
                    Catch ex As Exception
                        Throw
                    End Try
                End If
            Catch ex As Exception
                ' Errors from building or opening the connection reach this message.
                MessageBox.Show("Ruta de la base de datos seleccionada incorrecta " & ex.Message)
            End Try
        Else

        End If
    End Sub

    Public Function obtenerNombreBD() As String
        Dim nombre As String = ""
        ' This keeps the file name up to the first dot, in upper case: "Contabilidad.mdb" gives
        ' "CONTABILIDAD" and "a.b.accdb" gives "A". The connection must already be set.
        nombre = Split(System.IO.Path.GetFileName(_conexion.DataSource), ".")(0)
        Return UCase(nombre)
    End Function

    ''' <summary>
    ''' Función para obtener el disco duro 
    ''' y el identificador del procesador.
    ''' </summary>
    ''' <param name="disco">Disco duro(C:,D:) donde se ha instalado el programa.</param>
    ''' <param name="procesador">Identificador del procesador de la pc desde donde se acceda al programa.</param>
    ''' <remarks></remarks>
    Public Sub ObtenerDisco_Procesador(ByRef disco As String, ByRef procesador As String)
        ' Both outputs are cleared first, so an empty table returns empty strings.
        disco = ""
        procesador = ""
        'EXTRAEMOS RUTA DEL EJECUTABLE PARA ENCONTRAR LA BASE DE DATOS
        Dim cadena_conexion = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & _
            System.Windows.Forms.Application.StartupPath & "\Deploy\BD\Contabilidad.mdb;"
        Dim conexion As New OleDbConnection(cadena_conexion)
        ' Failures opening Contabilidad.mdb are not caught here and reach the caller.
        conexion.Open()
        Try
            Dim conex As New UtilidadesNet.ConexionNet(conexion)
            Dim rs As DataTableReader
            rs = conex.ConsultaBD_DataTableReader("Select * FROM Config_Pers_Disco_Procesador")
            ' Only the first row is used; any further rows are ignored.
            If rs.Read Then
                disco = rs("DISCO")
                procesador = rs("PROCESADOR")
            End If
        Finally
            conexion.Close()
        End Try
    End Sub
#End Region

    Private Sub frmPrincipal_ResizeBegin(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ResizeBegin
        ' This keeps the size before the drag so ResizeEnd can scale from it.
        Me._anchoorigen = Me.Width
        Me._altoorigen = Me.Height
    End Sub

    Private Sub frmPrincipal_ResizeEnd(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ResizeEnd
        Dim escalas As Double = Me.Width
        Dim escalasAlto As Double = Me.Height
        ' The form is put back to its pre-drag size before CambiarTamaño. For example, 800x600
        ' dragged to 1000x750 is passed as 800x600 and 1000x750.
        Me.Width = Me._anchoorigen
        Me.Height = Me._altoorigen

        _Redimensionar.CambiarTamaño(Me, Me._anchoorigen, Me._altoorigen, escalas, escalasAlto, True)
        ' The reached size becomes the reference for the next drag.
        Me._anchoorigen = Me.Width
        Me._altoorigen = Me.Height
    End Sub

    Private Sub frmPrincipal_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize


    End Sub

    Private Sub tmrIdiomas_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrIdiomas.Tick
        ' The timer switches itself off, so it acts at most once per enable.
        Me.tmrIdiomas.Enabled = False
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
