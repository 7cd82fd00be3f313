' A small notice form that shares the caller's OleDb connection. The constructor creates the
' colouring helper, then lanzarPrincipal builds, colours and rescales the controls, and the form
' is translated last. On Load the background takes the bar colour; the Salir button closes the
' form.
Imports System.Reflection
Public Class frmAvisoQuitarTB
    Dim _ConexionAuxiliar As OleDb.OleDbConnection

    Dim _CONEXGlobal As OleDb.OleDbConnection
    Dim _tamaño As UtilidadesNet.RedimensionarNet
    Dim _Disco As String
    Dim _Proc As String
    Dim _Wd As Double
    Dim _Hd As Double
    Dim _Path As String
    Dim _ProcedDisco As String
    Dim _idioma As String
    Dim _miIdioma As UtilidadesNet.IdiomasNet
    Dim _colorear As UtilidadesNet.ColorearNet

    Public Sub New(conexion As OleDb.OleDbConnection, disco As String, proc As String, tamaño As UtilidadesNet.RedimensionarNet, idiomaTrad As String, posicion As Point, tamañofORM As Size)
        _ConexionAuxiliar = conexion
        _Disco = disco
        _Proc = proc
        _ProcedDisco = _Disco & _Proc
        _idioma = idiomaTrad
        _tamaño = tamaño
        ' The helper is keyed by assembly name plus the form's full type name, and it must exist
        ' before lanzarPrincipal uses it.
        _colorear = New UtilidadesNet.ColorearNet(_ConexionAuxiliar, _Disco, _Proc, System.Reflection.Assembly.GetExecutingAssembly().GetName().Name & "." & Me.GetType.ToString)
        lanzarPrincipal(tamañofORM, posicion)
        ' This runs after lanzarPrincipal because translation needs the controls that
        ' InitializeComponent creates.
        TraducirForms()
    End Sub

    Private Sub TraducirForms()
        ' Only an exact "Español" skips translation and keeps the designer texts.
        If _idioma <> "Español" Then
            _miIdioma = New UtilidadesNet.IdiomasNet
            _miIdioma.TraducirFormulario(_ConexionAuxiliar, Me)
        End If
    End Sub

    Public Sub lanzarPrincipal(tamaño As Size, posicion As Point)

        InitializeComponent()
        _colorear.ColorearFormulario(Me)

        ' Scales from the designer's width and height to the size the caller asked for.
        _tamaño.CambiarTamaño(Me, Me.Width, Me.Height, tamaño.Width, tamaño.Height, False)

    End Sub

    Private Sub cmd_Salir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_Salir.Click
        Me.Close()
    End Sub

    Private Sub frmAvisoQuitarTB_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Load fires after the constructor's colouring, so the bar colour ends up as the
        ' background.
        Me.BackColor = _colorear.ObtenerColor_Barras
    End Sub
End Class
