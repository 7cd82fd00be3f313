Imports System.Data.OleDb
Imports UtilidadesNet

Partial Public Class frmPrincipal
    Inherits System.Windows.Forms.Form

    Dim c8c325b12392febcfa2a4701dd2b933cf As ConexionNet
    Dim c0a1b9b614f04b48f7213fdcc9c12aa85 As String
    Dim c69294b21439d79b2d1d4ca99d657811e As String = ""
    Dim c54867a4ab7ad8dde887676c17cdc8a8c As New ComprobacionesNet
    Dim c495a24cee723d4c3325d847df768e1a4 As Boolean = True
    Dim c40cbf895a94349cc2bbfb20f5d920ad3 As Boolean = False
    Dim ce30b76de9e464780d022cdd3d795fda1 As Boolean = False
    Dim c760a8b174e2dc62265e94458d4a42ff5 As Long = 1
    Dim cd272cb1208c21c25b69e21f693de7eaf As Boolean = False
    Dim c3875cb42955befd296e8faec018cb449 As Boolean = False
    Private c16ddb025bab8dd7bed06e7bc6ff5b905 As System.Data.OleDb.OleDbConnection
    Private c010df4054a3440f976116b4e82a67aac As RedimensionarNet
    Private cd2965f9587991264464a2c52eaa7cb7d As ColorearNet
    Private c15b4880dfa85a9a37665ac210beea30f As String
    Private c11f2a664e08cfb0fc71385b86c2bdddf As String
    Private c1f0f05b2cad43004687908cb6a642499 As String
    Private cb0bd2ff60802cf34b86b1f16b6823ac1 As String
    Private c43eaf6be8e833062c6cc0ac74d442551 As String
    ''' <summary>
    ''' Vble sobre la que se define los objetos del formularios para controlar la instanciación y no abrirlo más de una vez
    ''' </summary>
    ''' <remarks></remarks>
    Private Shared c4c920c32a0a4236fcca610ec869a74c3 As frmPrincipal


    ''' <summary>
    ''' Uses the caller's open connection: the colour, sizing and query helpers below all wrap this
    ''' same OleDbConnection.
    ''' </summary>
    Public Sub New(ByVal conexion As System.Data.OleDb.OleDbConnection, ByVal disco As String, ByVal proc As String, ByVal idiomaTrad As String)
        MyBase.New()
        Me.c15b4880dfa85a9a37665ac210beea30f = disco
        Me.c11f2a664e08cfb0fc71385b86c2bdddf = proc

        c16ddb025bab8dd7bed06e7bc6ff5b905 = conexion
        c8c325b12392febcfa2a4701dd2b933cf = New ConexionNet(c16ddb025bab8dd7bed06e7bc6ff5b905)
        ' The colour settings key is the assembly name joined to the full type name with no
        ' separator between them.
        cd2965f9587991264464a2c52eaa7cb7d = New ColorearNet(c16ddb025bab8dd7bed06e7bc6ff5b905, c15b4880dfa85a9a37665ac210beea30f, c11f2a664e08cfb0fc71385b86c2bdddf, System.Reflection.Assembly.GetExecutingAssembly().GetName().Name & "" & Me.GetType().ToString())
        c010df4054a3440f976116b4e82a67aac = New RedimensionarNet(c16ddb025bab8dd7bed06e7bc6ff5b905, c15b4880dfa85a9a37665ac210beea30f, c11f2a664e08cfb0fc71385b86c2bdddf)

        Me.c1f0f05b2cad43004687908cb6a642499 = idiomaTrad
        Me.cb0bd2ff60802cf34b86b1f16b6823ac1 = Me.c15b4880dfa85a9a37665ac210beea30f + Me.c11f2a664e08cfb0fc71385b86c2bdddf
        Call AbroConexionInformes()
        Me.c43eaf6be8e833062c6cc0ac74d442551 = obtenerNombreBD()
        lanzarPrincipal()

    End Sub


    ''' <summary>
    ''' Opens its own connection instead of receiving one, and reads the language from
    ''' configuracion.
    ''' </summary>
    Public Sub New()


        MyBase.New()
        ObtenerDisco_Procesador(Me.c15b4880dfa85a9a37665ac210beea30f, Me.c11f2a664e08cfb0fc71385b86c2bdddf)
        'Leer el idioma por defecto de configuracion
        c8c325b12392febcfa2a4701dd2b933cf = ConexionNet.AbrirConexion()
        c16ddb025bab8dd7bed06e7bc6ff5b905 = c8c325b12392febcfa2a4701dd2b933cf._conexion

        c010df4054a3440f976116b4e82a67aac = New RedimensionarNet(c16ddb025bab8dd7bed06e7bc6ff5b905, c15b4880dfa85a9a37665ac210beea30f, c11f2a664e08cfb0fc71385b86c2bdddf)
        cd2965f9587991264464a2c52eaa7cb7d = New ColorearNet(c16ddb025bab8dd7bed06e7bc6ff5b905, c15b4880dfa85a9a37665ac210beea30f, c11f2a664e08cfb0fc71385b86c2bdddf, System.Reflection.Assembly.GetExecutingAssembly().GetName().Name & "" & Me.GetType().ToString())


        Me.cb0bd2ff60802cf34b86b1f16b6823ac1 = Me.c15b4880dfa85a9a37665ac210beea30f + Me.c11f2a664e08cfb0fc71385b86c2bdddf
        Call AbroConexionInformes()
        Me.c43eaf6be8e833062c6cc0ac74d442551 = obtenerNombreBD()
        ' "ESP" is kept when configuracion has no rows or its idioma is null.
        Me.c1f0f05b2cad43004687908cb6a642499 = "ESP"
        Dim r As DataTableReader = c8c325b12392febcfa2a4701dd2b933cf.ConsultaBD_DataTableReader("SELECT idioma FROM configuracion")
        ' IIf evaluates both branches, which is harmless here because reading a null column
        ' returns DBNull rather than failing.
        If r.Read Then Me.c1f0f05b2cad43004687908cb6a642499 = IIf(IsDBNull(r("idioma")), "ESP", r("idioma"))

        lanzarPrincipal()


    End Sub

#Region "carga Pantalla principal"


    Private Sub frmPrincipal_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Rewraps the connection held in the field, so the queries in PantallaInicial go through
        ' it whichever constructor ran.
        c8c325b12392febcfa2a4701dd2b933cf = New ConexionNet(c16ddb025bab8dd7bed06e7bc6ff5b905)
        PantallaInicial()

        ' The keyboard panel copies the background panel's colour so the two appear as one
        ' surface.
        PanelTeclado.BackColor = PanelFondo.BackColor

        LineaHorizontal1.ColorLinea = cd2965f9587991264464a2c52eaa7cb7d.ObtenerColor_Barras

    End Sub


    Public Sub PantallaInicial()

        c0a1b9b614f04b48f7213fdcc9c12aa85 = c15b4880dfa85a9a37665ac210beea30f

        cambiarCheck = True
        cargardatoscliente()
        cambiarCheck = False

        bt_cancelar.Visible = False
        bt_aceptar.Visible = False
        bt_salir.Visible = True
        bt_eliminardatosprueba.Visible = True
        mostrarEliminarDatos()


        ' Keeps the bottom separator 20 px above the bottom of the primary screen's working area,
        ' which excludes the taskbar. For a 1040 px working area and a 60 px separator, Top = 960.
        Separacioninferior.Top = Screen.PrimaryScreen.WorkingArea.Height - Separacioninferior.Size.Height - 20

        ' The label sits immediately to the right of PictureBox4 with no gap.
        Label16.Left = PictureBox4.Left + PictureBox4.Width
        Panel2.BackColor = cd2965f9587991264464a2c52eaa7cb7d.ObtenerColorPadre
        Panel1.BackColor = cd2965f9587991264464a2c52eaa7cb7d.ObtenerColorPadre
        txt_nombre.Focus()

        txt_nombre.BackColor = cd2965f9587991264464a2c52eaa7cb7d.ObtenerColor_Foco

        ' Each voice icon sits 15 px left of its control and 5 px lower.
        LocucionVozMini1.Left = Label2.Left - 15
        LocucionVozMini1.Top = Label2.Top + 5

        LocucionVozMini2.Left = Check_A4.Left - 15
        LocucionVozMini2.Top = Check_A4.Top + 5

        ' Only Left is set here, so this icon's Top keeps its designer value.
        LocucionVozMini3.Left = pic_foto.Left - 15


    End Sub


    ''' <summary>
    ''' Hides the delete-demo-data button when any configuracion row has Eliminar_datos=True. With
    ''' no such row, the button's visibility is left unchanged.
    ''' </summary>
    Sub mostrarEliminarDatos()

        Dim sql As String

        sql = "SELECT * FROM configuracion WHERE Eliminar_datos=True"

        Dim cr As DataTableReader = c8c325b12392febcfa2a4701dd2b933cf.ConsultaBD_DataTableReader(sql)

        If cr.Read Then
            bt_eliminardatosprueba.Visible = False

        End If
        cr.Close()

    End Sub
#End Region


#Region "Salir y cerrar form"


    Private Sub bt_salir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_salir.Click

        ' Resets the shared single-instance reference before the screen closes.
        _Instance = Nothing
        Me.Close()
    End Sub

#End Region


    'Fin del formulario
End Class
