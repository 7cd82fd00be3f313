' Sustituto de FacturacionElectronicaPV, librería del fabricante que no se puede obtener: la
' activación de TicketBAI / VERI*FACTU habla con los servidores de Hacienda y con un programa de
' firma, así que aquí solo hay diálogos sencillos con Aceptar y Cancelar.
Imports System.Data.OleDb
Imports UtilidadesNet

Namespace Global.FacturacionElectronicaPV

    ''' <summary>Diálogo con un texto, Aceptar (OK) y Cancelar (Cancel).</summary>
    Public Class DialogoFacturacion
        Inherits Form
        Public WithEvents btnAceptar As New Button With {.Text = "Aceptar", .DialogResult = DialogResult.OK}
        Public WithEvents btnCancelar As New Button With {.Text = "Cancelar", .DialogResult = DialogResult.Cancel}

        Public Sub New(ByVal titulo As String, ByVal posicion As Point, ByVal tamaño As Size)
            Text = titulo
            StartPosition = FormStartPosition.CenterParent
            Size = tamaño
            Controls.Add(New Label With {.Text = titulo, .Location = New Point(20, 20), .AutoSize = True})
            btnAceptar.SetBounds(20, tamaño.Height - 100, 150, 40)
            btnCancelar.SetBounds(190, tamaño.Height - 100, 150, 40)
            Controls.Add(btnAceptar)
            Controls.Add(btnCancelar)
            AcceptButton = btnAceptar
            CancelButton = btnCancelar
        End Sub
    End Class

    Public Class frmActivarTB
        Inherits DialogoFacturacion
        Public ActivarTicketbai As Boolean

        Public Sub New(ByVal conexion As OleDbConnection, ByVal disco As String, ByVal proc As String, ByVal idioma As String, ByVal posicion As Point, ByVal tamaño As Size)
            MyBase.New("Activar TicketBAI", posicion, tamaño)
        End Sub

        Private Sub btnAceptar_Click(sender As Object, e As EventArgs) Handles btnAceptar.Click
            ActivarTicketbai = True
        End Sub
    End Class

    Public Class frmActivarVF
        Inherits DialogoFacturacion
        Public ActivarVerifactu As Boolean

        Public Sub New(ByVal conexion As OleDbConnection, ByVal disco As String, ByVal proc As String, ByVal idioma As String, ByVal posicion As Point, ByVal tamaño As Size)
            MyBase.New("Activar VERI*FACTU", posicion, tamaño)
        End Sub

        Private Sub btnAceptar_Click(sender As Object, e As EventArgs) Handles btnAceptar.Click
            ActivarVerifactu = True
        End Sub
    End Class

    Public Class frmAvisoQuitarVF
        Inherits DialogoFacturacion

        Public Sub New(ByVal conexion As OleDbConnection, ByVal disco As String, ByVal proc As String, ByVal idioma As String, ByVal posicion As Point, ByVal tamaño As Size)
            MyBase.New("Ha desactivado VERI*FACTU", posicion, tamaño)
        End Sub
    End Class

    Public Class frmActivarFactRect
        Inherits DialogoFacturacion

        Public Sub New(ByVal conexion As OleDbConnection, ByVal disco As String, ByVal proc As String, ByVal tamaño As RedimensionarNet, ByVal idioma As String, ByVal posicion As Point, ByVal tamañoForm As Size)
            MyBase.New("Activar facturas rectificativas", posicion, tamañoForm)
        End Sub
    End Class

End Namespace
