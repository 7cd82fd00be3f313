Imports System.Data.OleDb
Imports System.Environment
Imports UtilidadesNet
Imports FacturacionElectronicaPV

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmPrincipal
    Inherits System.Windows.Forms.Form
    '=======================================================
    ' Fichero.......frmPrincipal.vb
    ' Descripcion...Declaramos constantes y variables que van a ser usadas
    '               en todo el módulo.
    '
    ' Modificaciones
    '================================================================
    ' Fecha----Modificaciones
    ' 28/01/16 Cambios en inicia_idioma y cambio_idioma para leer
    '          las conexiones idiomáticas
    ' 15/07/18 Ejecutamos un migrado para poder utilizar las 
    '          facturas rectificativas en TPVFacil
    ' 15/10/20 Añadimos opcion para el Ticket-bai vasco
    ' 21/06/21 Añadimos nuevos tamaños de ticket
    ' 17/12/21 Añadimos campo FacturasRect
    '================================================================
    ''' <summary>
    ''' String fields in this class start as Nothing until assigned. Calling a member such as Trim
    ''' or Length on one before then throws NullReferenceException.
    ''' </summary>
    Private xverBD_fisica As String                             'Para Instalador
    Private xFichConfig As String                               'Fichero Config
    Private xfichconfigConex As String                          'Ruta donde crear la Base de Datos TPV
    Private xArchivoConfig As String                            'Fichero Configuración Conexión TPVFácil
    ''' <summary>
    ''' Dim at class level declares a Private field, the same access as the Private fields around
    ''' it.
    ''' </summary>
    Dim cajatxt As TextBox
    Dim comprobaciones As New ComprobacionesNet                 'Objeto de la clase comprobaciones
    Private xPermiso As String                                  'Permiso de acceso
    ''' <summary>
    ''' Integer and Long fields start at 0, and Boolean fields start at False, until the code
    ''' assigns them.
    ''' </summary>
    Private xFacilSQL As Integer                                'Conexion a SQL. Con TPVFacil Fisico en Documentos 
    Private xCrearBD As Boolean                                 'Para Instalador
    Private xSalirTPV As Boolean                                'Informa si se ha pulsado en boton Salir
    Private xMicrosoft As Boolean                               'Indica si se trata de microsoft
    ''' <summary>
    ''' Long is 64-bit. Narrowing it to Integer with CInt throws OverflowException for values above
    ''' Integer.MaxValue (2147483647).
    ''' </summary>
    Private xdirec As Long                                      'Antigua directiva 1116
    Private xRuta_server As Boolean                             'Si el ejecutable viene de una ruta Remota o no
    Private IdiomasSalir As Boolean                             'Booleano por si pulsamos en saliz
    Private xTiendaDefecto As Integer                           'Tienda por Defecto. Cuando solo hay una tienda
    ''' <summary>
    ''' OleDbConnection implements IDisposable, so an opened instance stays open until Close or
    ''' Dispose is called on it. Replacing the field does not close the previous connection.
    ''' </summary>
    Private CONEXION As OleDbConnection                         'creamos una nueva conexión.            Para Instalador
    Private CONEXION1 As OleDbConnection                        'creamos una nueva conexión             .  Para Instalador
    Private _Redimensionar As RedimensionarNet                  'Declaramos un objeto
    Private _Cambiar_Color As ColorearNet                       'Declaramos un objeto
    Private xTipoBD As String
    Private xIP_Server As String                                'Cadena para Ip del servidor
    ''' <summary>
    ''' These are Double while control Width and Height are Integer. Putting a computed value back
    ''' on a control needs a conversion such as CInt, which rounds halves to the even number:
    ''' CInt(2.5) is 2 and CInt(3.5) is 4.
    ''' </summary>
    Private xAnchoTotal As Double                               'Ancho total del formulario
    Private xAltoTotal As Double                                'Alto total del formulario
    Private xVariable As String                                 'variable para crear la conexion                        
    Private xMantenimiento As String                            'Mantenimiento de las tablas
    Private xArea As String                                     'Variable para saber si usamos Areas o no      
    Private _idioma As String
    ''' <summary>
    ''' Until assigned, both colours hold the default Color, which is Color.Empty (IsEmpty is True,
    ''' ToArgb is 0), not a visible black.
    ''' </summary>
    Private xColorTexto As Color                                'color del texto
    Private xColorFondo As Color
    ''' <summary>
    ''' This is a public field, not a property, so code outside the form can change it and nothing
    ''' is notified when it does.
    ''' </summary>
    Public color_cajatexto As Color

    ''' <summary>
    ''' Shared means one field for the whole class, not one per form. Every frmPrincipal instance
    ''' reads and overwrites the same reference. A form held here is not garbage collected, even
    ''' after it is closed and disposed, until the field is set to something else.
    ''' </summary>
    Private Shared pasardatos As frmPrincipal

    Private components As System.ComponentModel.IContainer

    Friend WithEvents txt_color2 As System.Windows.Forms.TextBox
    Friend WithEvents Lb_color1 As System.Windows.Forms.Label
    Friend WithEvents Lb_color9 As System.Windows.Forms.Label
    Friend WithEvents txt_color9 As System.Windows.Forms.TextBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents chkTicketBai As CheckBox
    Friend WithEvents BotonAyuda1 As BotonAyuda.BotonAyuda
    Friend WithEvents chkFacturasRect As CheckBox
    Friend WithEvents LocucionVozMini1 As LocucionVoz.LocucionVozMini
    Friend WithEvents LocucionVozMini2 As LocucionVoz.LocucionVozMini
    Friend WithEvents LocucionVozMini3 As LocucionVoz.LocucionVozMini
    Friend WithEvents chkVeriFactu As CheckBox

End Class
