' Sustituto de UtilidadesNet.ColorearNet, librería del fabricante que no se puede obtener: los
' colores de cada ordenador no están disponibles, así que colorea con una paleta fija.
Imports System.Data.OleDb

Namespace Global.UtilidadesNet

    Public Class ColorearNet
        Private Shared ReadOnly ColorPadre As Color = Color.FromArgb(44, 62, 80)
        Private Shared ReadOnly ColorBarras As Color = Color.FromArgb(241, 196, 15)
        Private Shared ReadOnly ColorFoco As Color = Color.FromArgb(255, 255, 192)
        Private Shared ReadOnly ColorLetra As Color = Color.WhiteSmoke

        Public Sub New()
        End Sub

        Public Sub New(ByVal conexion As OleDbConnection, ByVal disco As String, ByVal proc As String, ByVal formulario As String)
        End Sub

        ''' <summary>Pone el fondo del formulario y el de sus cajas de texto y botones.</summary>
        Public Sub ColorearFormulario(ByVal formulario As Control)
            If TypeOf formulario Is Form Then formulario.BackColor = ColorPadre
            For Each control As Control In formulario.Controls
                If TypeOf control Is TextBox Then control.BackColor = ObtenercolorTextBox()
                If TypeOf control Is Button Then control.BackColor = ObtenercolorFondoBoton()
                ColorearFormulario(control)
            Next
        End Sub

        Public Function ObtenerColorPadre() As Color
            Return ColorPadre
        End Function

        Public Function ObtenerColor_Barras() As Color
            Return ColorBarras
        End Function

        Public Function ObtenerColor_Foco() As Color
            Return ColorFoco
        End Function

        Public Function ObtenercolorTextBox() As Color
            Return Color.White
        End Function

        Public Function ObtenercolorFondoBoton() As Color
            Return Color.White
        End Function

        Public Function Obtenercolorletra() As Color
            Return ColorLetra
        End Function
    End Class

End Namespace
