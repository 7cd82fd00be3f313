' Sustituto de UtilidadesNet.RedimensionarNet, librería del fabricante que no se puede obtener:
' da el tamaño útil de la pantalla y escala los controles de un formulario.
Imports System.Data.OleDb

Namespace Global.UtilidadesNet

    Public Class RedimensionarNet

        Public Sub New(ByVal conexion As OleDbConnection, ByVal disco As String, ByVal proc As String)
        End Sub

        ''' <summary>Ancho y alto útiles de la pantalla principal, en píxeles.</summary>
        Public Sub ObtenerDimensiones(ByRef ancho As Double, ByRef alto As Double)
            ancho = Screen.PrimaryScreen.WorkingArea.Width
            alto = Screen.PrimaryScreen.WorkingArea.Height
        End Sub

        ''' <summary>
        ''' Escala todos los controles del formulario del tamaño de origen al de destino y, si se
        ''' pide, también el formulario.
        ''' </summary>
        Public Sub CambiarTamaño(ByVal formulario As Form, ByVal anchoOrigen As Double, ByVal altoOrigen As Double,
                                 ByVal anchoDestino As Double, ByVal altoDestino As Double, ByVal redimensionarFormulario As Boolean)
            Dim escalaX As Double = anchoDestino / anchoOrigen
            Dim escalaY As Double = altoDestino / altoOrigen
            Dim limites As New Dictionary(Of Control, Rectangle)
            Guardar(formulario, limites)
            formulario.SuspendLayout()
            If redimensionarFormulario Then formulario.Size = New Size(CInt(anchoDestino), CInt(altoDestino))
            For Each par As KeyValuePair(Of Control, Rectangle) In limites
                par.Key.SetBounds(CInt(par.Value.X * escalaX), CInt(par.Value.Y * escalaY), CInt(par.Value.Width * escalaX), CInt(par.Value.Height * escalaY))
            Next
            formulario.ResumeLayout(False)
        End Sub

        Private Sub Guardar(ByVal padre As Control, ByVal limites As Dictionary(Of Control, Rectangle))
            For Each control As Control In padre.Controls
                limites(control) = control.Bounds
                Guardar(control, limites)
            Next
        End Sub
    End Class

End Namespace
