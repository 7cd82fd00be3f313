' Builds and prepares the main form. Either constructor sets up the database connection, the
' colour and resize helpers and the report connection, stores the database name, fixes the
' language, and then calls lanzarPrincipal. On load, the form reloads the customer data into the
' controls, arranges the buttons, applies the configured colours and positions the voice-over
' icons. Exit clears _Instance and closes the form.
Imports System.Data.OleDb
Imports UtilidadesNet

Partial Public Class frmPrincipal
    Inherits System.Windows.Forms.Form

    Private _nombreBD As String


    Public Sub New(ByVal conexion As System.Data.OleDb.OleDbConnection, ByVal disco As String, ByVal proc As String, ByVal idiomaTrad As String)
        MyBase.New()
        ' Disk and processor are stored before the helpers are built, because the helper
        ' constructors receive them.
        Me._disco = disco
        Me._procesador = proc

        _conexion = conexion
        _conexNet = New ConexionNet(_conexion)
        _Cambiar_Color = New ColorearNet(_conexion, _disco, _procesador, System.Reflection.Assembly.GetExecutingAssembly().GetName().Name & "" & Me.GetType().ToString())
        _Redimensionar = New RedimensionarNet(_conexion, _disco, _procesador)

        Me._idioma = idiomaTrad
        Call AbroConexionInformes()
        Me._nombreBD = obtenerNombreBD()
        lanzarPrincipal()

    End Sub


    Public Sub New()


        MyBase.New()
        ' Disk and processor have to be filled here, before the two helpers below are built from
        ' them.
        ObtenerDisco_Procesador(Me._disco, Me._procesador)
        'Leer el idioma por defecto de configuracion
        _conexNet = ConexionNet.AbrirConexion()
        _conexion = _conexNet._conexion

        _Redimensionar = New RedimensionarNet(_conexion, _disco, _procesador)
        _Cambiar_Color = New ColorearNet(_conexion, _disco, _procesador, System.Reflection.Assembly.GetExecutingAssembly().GetName().Name & "" & Me.GetType().ToString())


        Call AbroConexionInformes()
        Me._nombreBD = obtenerNombreBD()
        Me._idioma = "ESP"
        Dim r As DataTableReader = _conexNet.ConsultaBD_DataTableReader("SELECT idioma FROM configuracion")
        ' The language stays "ESP" when configuracion has no row or its idioma column is null.
        If r.Read Then Me._idioma = IIf(IsDBNull(r("idioma")), "ESP", r("idioma"))

        lanzarPrincipal()


    End Sub

#Region "carga Pantalla principal"


    Private Sub frmPrincipal_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' A fresh ConexionNet wrapper is built over the connection that the constructor already
        ' stored.
        _conexNet = New ConexionNet(_conexion)
        PantallaInicial()

        PanelTeclado.BackColor = PanelFondo.BackColor

        LineaHorizontal1.ColorLinea = _Cambiar_Color.ObtenerColor_Barras

    End Sub


    Public Sub PantallaInicial()

        ' cambiarCheck is True only while cargardatoscliente runs and is False again afterwards.
        cambiarCheck = True
        cargardatoscliente()
        cambiarCheck = False

        bt_cancelar.Visible = False
        bt_aceptar.Visible = False
        bt_salir.Visible = True
        ' The button is shown first so that mostrarEliminarDatos can hide it again.
        bt_eliminardatosprueba.Visible = True
        mostrarEliminarDatos()


        ' Keeps the separator 20 px above the bottom of the working area; for example, a height of
        ' 1040 with a 10 px separator gives Top = 1010.
        Separacioninferior.Top = Screen.PrimaryScreen.WorkingArea.Height - Separacioninferior.Size.Height - 20

        Label16.Left = PictureBox4.Left + PictureBox4.Width
        Panel2.BackColor = _Cambiar_Color.ObtenerColorPadre
        Panel1.BackColor = _Cambiar_Color.ObtenerColorPadre
        txt_nombre.Focus()

        txt_nombre.BackColor = _Cambiar_Color.ObtenerColor_Foco

        LocucionVozMini1.Left = Label2.Left - 15
        LocucionVozMini1.Top = Label2.Top + 5

        LocucionVozMini2.Left = Check_A4.Left - 15
        LocucionVozMini2.Top = Check_A4.Top + 5

        LocucionVozMini3.Left = pic_foto.Left - 15


    End Sub


    Sub mostrarEliminarDatos()

        Dim sql As String

        sql = "SELECT * FROM configuracion WHERE Eliminar_datos=True"

        Dim cr As DataTableReader = _conexNet.ConsultaBD_DataTableReader(sql)

        ' Any row with Eliminar_datos set hides the button; with no such row it stays visible.
        If cr.Read Then
            bt_eliminardatosprueba.Visible = False

        End If
        cr.Close()

    End Sub
#End Region


#Region "Salir y cerrar form"


    Private Sub bt_salir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_salir.Click

        _Instance = Nothing
        Me.Close()
    End Sub

#End Region


    'Fin del formulario
End Class
