Imports System.Data.OleDb

''' <summary>
''' Screen that removes the sample data of the current company. It takes its connection from the
''' caller or from the last connection recorded in the configuration database.
''' </summary>
Public Class FrmEliminarDatos
    'VARIABLES PRIVADAS
    Private BDCreaPR As OleDbConnection
    Private CTamaño As UtilidadesNet.RedimensionarNet
    Private Colorear As UtilidadesNet.ColorearNet '---"Colorear()" Objeto que nos permite cambiar el color del formulario
    Private disco As String 'Disco del ordenador
    Private procesador As String 'Nombre del procesador del ordenador
    Private mAnchoActual As Double 'Anchura del formulario
    Private mAlturaActual As Double 'Altura del formulario
    Private rutaCONEXION As String 'Ruta de la conexión (disco\proc)
    Private mIdiomaTraduccionString As String 'Identifica al idioma de traducción
    Private MiIdioma As UtilidadesNet.IdiomasNet 'Representa el objeto dentro del proyecto de DLL que es lanzado en mdi
    Private bdallNombreBD As String
    Private minformesPR As OleDbConnection
    Private color_fondo As Color
    Private color_letra As Color
    Public color_cajatexto As Color
    Private Shared _INSTANCE As frmPrincipal
    Private conexion As UtilidadesNet.ConexionNet ' Va a ser el objeto a través del cual se va a tratar la conexión

    Sub New(ByVal conexion As OleDb.OleDbConnection, ByVal disco As String, ByVal proc As String, ByVal idiomaTrad As String)

        Me.BDCreaPR = conexion ' Asignación de la conexión que se recibe de la llamada desde el menú ppal

        Me.conexion = New UtilidadesNet.ConexionNet(BDCreaPR)
        Me.disco = disco
        Me.procesador = proc
        ' Colours are looked up per form by assembly name plus full type name, so renaming the
        ' class or namespace changes the key.
        Me.Colorear = New UtilidadesNet.ColorearNet(BDCreaPR, disco, proc, System.Reflection.Assembly.GetExecutingAssembly.GetName.Name + "." + Me.GetType.ToString)
        Me.CTamaño = New UtilidadesNet.RedimensionarNet(BDCreaPR, disco, proc)
        mIdiomaTraduccionString = idiomaTrad
        rutaCONEXION = disco + proc
        AbroConexionInformes()
        bdallNombreBD = obtenerNombreBD() 'Aqui obtengo en que empresa esta trabajando

        ' Controls are only created inside lanzarPrincipal, so Colorear, CTamaño and the language
        ' must be set before this call.
        lanzarPrincipal()

    End Sub

    Public Sub New()

        ' Reads from a fixed configuration file. If the file can't be opened, Open throws and
        ' construction fails.
        Call ObtenerDisco_Procesador(disco, procesador)

        conexion = UtilidadesNet.ConexionNet.AbrirConexion 'Abro la conexión y la guardo en el objeto conexión

        Me.BDCreaPR = conexion._conexion

        Me.CTamaño = New UtilidadesNet.RedimensionarNet(BDCreaPR, disco, procesador)
        Me.Colorear = New UtilidadesNet.ColorearNet(BDCreaPR, disco, procesador, System.Reflection.Assembly.GetExecutingAssembly.GetName.Name + "." + Me.GetType.ToString)
        rutaCONEXION = disco + procesador
        AbroConexionInformes()
        bdallNombreBD = obtenerNombreBD() 'Aqui obtengo en que empresa esta trabajando

        ' Cargamos el idioma de traducción
        Me.mIdiomaTraduccionString = "spa"
        ' Only the first row of Idiomas counts. With no row, or a null Nombre_Corto, the language
        ' stays "spa".
        Dim dt As DataTableReader = conexion.ConsultaBD_DataTableReader("Select Nombre_Corto from Idiomas")
        If dt.Read Then
            mIdiomaTraduccionString = IIf(IsDBNull(dt.Item("Nombre_Corto")), "spa", dt.Item("Nombre_Corto"))
        End If

        lanzarPrincipal()

    End Sub

    ''' <summary>
    ''' Keeps one shared frmPrincipal, not this form. The first call builds it with these arguments;
    ''' later calls only bring it to the front and ignore them.
    ''' </summary>
    Shared ReadOnly Property Instance(ByVal conexion As OleDbConnection, ByVal disco As String, ByVal proc As String, ByVal idiomaTrad As String) As frmPrincipal
        Get

            If _INSTANCE Is Nothing Then
                _INSTANCE = New frmPrincipal(conexion, disco, proc, idiomaTrad)
                ' Closing that window clears the reference, so the next call builds a new one.
                AddHandler _INSTANCE.FormClosed, Sub() _INSTANCE = Nothing
            Else
                _INSTANCE.Activate()
            End If

            Return _INSTANCE

        End Get
    End Property

    Public Sub lanzarPrincipal()
        'Purpose: Se ejecuta cuando se carga el formulario principal de arranque
        'inputs:   ninguno
        'outputs:  ninguno
        'Ejemplo : Call lanzarPrincipal()

        'Inicializamos los textBox, etc.
        Call InitializeComponent()

        Colorear.ColorearFormulario(Me) 'Colorea el formulario


        CTamaño.ObtenerDimensiones(mAnchoActual, mAlturaActual) 'Obtengo el ancho y alto en Pixels, inicial original
        ' Scales the controls from the stored original dimensions to the current size. The current
        ' size then becomes the new reference.
        CTamaño.CambiarTamaño(Me, Me.Width, Me.Height, mAnchoActual, mAlturaActual, True) 'No me vale cuando se llama al Form_Resize
        mAnchoActual = Me.Width
        mAlturaActual = Me.Height

        Call CargaIdiomas()

        color_letra = Colorear.Obtenercolorletra
        color_cajatexto = Colorear.ObtenercolorFondoBoton

    End Sub

    Private Sub CargaIdiomas()

        'Cargamos el idioma de traducción

        If Me.mIdiomaTraduccionString <> "spa" Then ' El español es el idioma en el que está escrito el prg
            MiIdioma = New UtilidadesNet.IdiomasNet
            Call MiIdioma.TraducirFormulario(Me.BDCreaPR, Me)
        End If

    End Sub

    ''' <summary>
    ''' Abrimos la conexión a la BD necesaria para la ejecución de los informes.
    ''' </summary>
    ''' <remarks></remarks>
    Sub AbroConexionInformes()
        'Purpose: Realiza la conexión con la base de datos de informes
        'inputs:  ninguno
        'outputs: ninguno
        'Ejemplo : Call AbroConexionInformes()

        Dim cadena As String
        cadena = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & Application.StartupPath & "\Env" & "\Nominas\Informes\NomiGest_Data"
        ' The connection is only created here; it is opened elsewhere.
        minformesPR = New OleDbConnection(cadena)

    End Sub

    Private Sub SeleccionEmpresa()
        Dim abrir As New OpenFileDialog
        abrir.Title = "Seleccion de la Empresa"
        abrir.InitialDirectory = My.Application.Info.DirectoryPath()
        abrir.Filter = "(*.mdb)|*.mdb"
        abrir.FilterIndex = 2
        abrir.RestoreDirectory = True
        If abrir.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Try
                Dim nombre As String
                Dim bdrutaExplorador As String
                nombre = abrir.FileName
                ' BDCreaPR is only replaced after OK with a non-empty file name.
                If nombre.Length > 0 Then
                    bdrutaExplorador = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" + nombre
                    Dim BDNueva As New OleDbConnection(bdrutaExplorador)

                    Try
                        BDNueva.Open()
                        BDCreaPR = BDNueva

                    Catch excep As Exception
                        'Se avisa abajo y BDCreaPR sigue con la conexión que tenía
                        Throw
                    End Try
                End If

            Catch fail As Exception
                MessageBox.Show("Error al abrir el directorio " & fail.Message)
            End Try
        Else

        End If
    End Sub

    Function obtenerNombreBD() As String
        'Purpose: Nos obtiene en que BD estamos trabajando.
        'inputs: ningún 
        'outputs: nombre de la BD en mayúsculas
        'Ejemplo : Call obtenerNombreBD()

        Dim respuesta As String = ""

        ' Only the file name part of DataSource is kept, extension included, so
        ' "C:\Datos\Empresa1.mdb" gives "EMPRESA1.MDB". An empty DataSource gives "".
        Dim bdrutaExplorador As String = IO.Path.GetFileName(BDCreaPR.DataSource)
        Dim bloquesDatasource As String() = Split(bdrutaExplorador, "\")
        respuesta = bloquesDatasource(0)
        respuesta = UCase(respuesta)

        Return respuesta

    End Function

    Public Sub ObtenerDisco_Procesador(ByRef disco As String, ByRef procesador As String)
        'Purpose: Obtiene el disco y el procesador de la última conexión registrada en la BD de configuración
        'inputs:  ---
        'outputs: disco, procesador
        'Ejemplo : Call ObtenerDisco_Procesador(disco, procesador)
        disco = ""
        procesador = ""
        Dim BDCrea As OleDbConnection
        Dim misdataConfiguracion As DataTableReader
        Dim conexion As UtilidadesNet.ConexionNet

        Dim bdrutaConfiguracionExplorador As String
        bdrutaConfiguracionExplorador = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" + "c:\Env\Nomados\configuracioncmd.mdb"

        BDCrea = New OleDbConnection(bdrutaConfiguracionExplorador)
        BDCrea.Open()
        Try
            conexion = New UtilidadesNet.ConexionNet(BDCrea)

            misdataConfiguracion = conexion.ConsultaBD_DataTableReader("SELECT * FROM CONEXIONULTIMA")

            ' Only the first row of CONEXIONULTIMA is used. Without rows, disco and procesador stay
            ' empty.
            If misdataConfiguracion.Read Then
                disco = misdataConfiguracion.Item("Disco")
                procesador = misdataConfiguracion.Item("Procesador")

            End If
            misdataConfiguracion.Close()

        Finally
            BDCrea.Close()
        End Try
    End Sub

    Private Sub _FrmEliminarDatos_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing

        ' Clearing the shared reference makes the next Instance call build a new window.
        _INSTANCE = Nothing

    End Sub

    Private Sub _FrmEliminarDatos_Load(sender As Object, e As EventArgs) Handles Me.Load

        ' Rebuilds the wrapper over BDCreaPR, so both constructors end up querying the same
        ' connection.
        conexion = New UtilidadesNet.ConexionNet(BDCreaPR)

        ' Runs on Load, after ColorearFormulario, so this colour overrides whatever the form
        ' colouring gave the line.
        Me.LineaHorizontal1.ColorLinea = Colorear.ObtenerColor_Barras

    End Sub

    Private Sub cmdCancelarEliminarDatosPrueba_Click(sender As Object, e As EventArgs) Handles cmdCancelarEliminarDatosPrueba.Click

        Me.Close()

    End Sub

    Private Sub cmdAceptarEliminarDatosPrueba_Click(sender As Object, e As EventArgs) Handles cmdAceptarEliminarDatosPrueba.Click

        ' The deletion runs here, before any message is shown, and the form closes whichever
        ' button is then pressed.
        EliminarDatos_datosprueba() 'Realiza la comprobación y eliminación en caso de ser procedente

        MsgBox("¡ADVERTENCIA!. Se ha procedido a eliminar todos los datos asociados a la BD de ejemplo que se le suministró al crear la empresa, por lo tanto los datos de prueba ya no existen." + vbCrLf + "Si alguna vez deseara volver a los datos originales de la empresa recuerde preservar el fichero de datos de ejemplo, guardándolo con un nombre diferente al que tenía a piori, por ejemplo copiado en un directorio diferente. De esta manera, aunque no lo necesitara, quedará disponible en el equipo si lo precisara en el futuro.," + vbCrLf + "¿Está seguro de la eliminación?", MsgBoxStyle.Information, "Creación Empresa de prueba")

        Me.Close()

    End Sub

    ''' <summary>
    ''' Si los datos de prueba siguen en la BD, borra las facturas de ejemplo con sus líneas y marca
    ''' configuracion.Eliminar_datos. Los datos de la empresa y su configuración se quedan.
    ''' </summary>
    Private Sub EliminarDatos_datosprueba()
        Dim marcado As New OleDbCommand("SELECT COUNT(*) FROM configuracion WHERE Eliminar_datos = ?", BDCreaPR)
        marcado.Parameters.AddWithValue("Eliminar_datos", True)
        If marcado.ExecuteScalar() > 0 Then Return

        Call New OleDbCommand("DELETE FROM LineasFactura", BDCreaPR).ExecuteNonQuery()
        Call New OleDbCommand("DELETE FROM Facturas", BDCreaPR).ExecuteNonQuery()
        Dim cmd As New OleDbCommand("UPDATE configuracion SET Eliminar_datos = ?", BDCreaPR)
        cmd.Parameters.AddWithValue("Eliminar_datos", True)
        cmd.ExecuteNonQuery()
    End Sub

End Class
