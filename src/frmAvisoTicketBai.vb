' Shows a notice form styled by shared helpers. The constructor stores the connection and
' configuration and creates the colouring helper. lanzarPrincipal then builds the controls,
' colours them and scales the form, and the form is translated last. On Load the background
' becomes the helper's bar colour, replacing any form colour set while colouring.
Imports System.Data.OleDb
Imports System.Reflection

Public Class frmAvisoTicketBai
    Dim objColorear As UtilidadesNet.ColorearNet
    Dim cadenaConexion As OleDbConnection
    Dim cadenaConexionColorear As OleDbConnection
    Dim objRedimensionar As UtilidadesNet.RedimensionarNet
    Dim discoConfig As String
    Dim procesoConfig As String
    Dim altoFicha As Double
    Dim anchoFicha As Double
    Dim constantegemelascolor As String
    Dim rutaConexion As String
    Dim idiomatraduccion As String
    Dim objIdiomas As UtilidadesNet.IdiomasNet

    Public Sub New(ByVal conexion As OleDbConnection,
                   ByVal disco As String,
                   ByVal proc As String,
                   ByVal tamaño As UtilidadesNet.RedimensionarNet,
                   ByVal idiomaTrad As String,
                   ByVal posicion As Point,
                   ByVal tamañofORM As Size)
        cadenaConexion = conexion
        discoConfig = disco
        procesoConfig = proc

        ' Disk and process are joined directly, with no separator added.
        rutaConexion = discoConfig & procesoConfig

        idiomatraduccion = idiomaTrad

        objRedimensionar = tamaño
        ' The last argument joins the assembly name, ".vb " and this form's full type name.
        objColorear = New UtilidadesNet.ColorearNet(cadenaConexion, discoConfig, procesoConfig, [Assembly].GetExecutingAssembly.GetName.Name & ".vb " & Me.GetType.ToString)

        ' Runs InitializeComponent, so objColorear and objRedimensionar must be set before
        ' this call. Translation must come after it, because it needs the controls to exist.
        lanzarPrincipal(tamañofORM, posicion)
        traducirForm()
    End Sub

    Private Sub traducirForm()
        ' "NN" skips translation. Any other value translates through the connection, because the
        ' language string itself is not passed.
        If idiomatraduccion <> "NN" Then
            objIdiomas = New UtilidadesNet.IdiomasNet
            objIdiomas.TraducirFormulario(cadenaConexion, Me)
        End If
    End Sub

    Public Sub lanzarPrincipal(ByVal tamaño As Size,
                               ByVal posicion As Point)

        'lanza el resto del Load
        InitializeComponent()

        objColorear.ColorearFormulario(Me)

        ' Scales from the designer size that InitializeComponent just set to the size the caller
        ' passed.
        objRedimensionar.CambiarTamaño(Me, Me.Width, Me.Height, tamaño.Width, tamaño.Height, False)
    End Sub


    Private Sub cmd_Salir_Click(sender As Object, e As EventArgs) Handles cmd_Salir.Click
        Me.Close()
    End Sub

    Private Sub frmAvisoTicketBai_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.BackColor = objColorear.ObtenerColor_Barras
    End Sub


End Class
