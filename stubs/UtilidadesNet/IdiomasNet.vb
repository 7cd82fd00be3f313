' Sustituto de UtilidadesNet.IdiomasNet, librería del fabricante que no se puede obtener: traduce
' los textos de los controles con la tabla Traducciones, al idioma de la tabla configuracion.
Imports System.Data.OleDb

Namespace Global.UtilidadesNet

    Public Class IdiomasNet

        Public Sub TraducirFormulario(ByVal conexion As OleDbConnection, ByVal formulario As Form)
            Dim cmd As New OleDbCommand("SELECT t.Texto, t.Traduccion FROM Traducciones t INNER JOIN configuracion c ON t.Idioma = c.idioma", conexion)
            Dim tabla As New DataTable
            tabla.Load(cmd.Preparar().ExecuteReader())
            Dim traducciones As New Dictionary(Of String, String)
            For Each fila As DataRow In tabla.Rows
                traducciones(fila("Texto")) = fila("Traduccion")
            Next
            If traducciones.ContainsKey(formulario.Text) Then formulario.Text = traducciones(formulario.Text)
            Traducir(formulario, traducciones)
        End Sub

        Private Sub Traducir(ByVal padre As Control, ByVal traducciones As Dictionary(Of String, String))
            For Each control As Control In padre.Controls
                If traducciones.ContainsKey(control.Text) Then control.Text = traducciones(control.Text)
                Traducir(control, traducciones)
            Next
        End Sub
    End Class

End Namespace
