' Sustitutos de los controles del fabricante que no se pueden obtener: LineaHorizontal dibuja su
' línea; BotonAyuda (web de ayuda) y LocucionVozMini (locuciones) son controles sencillos sin
' ayuda ni sonido.

Namespace Global.LineaHorizontal
    Public Class LineaHorizontal
        Inherits UserControl
        Private _colorLinea As Color

        Public Property ColorLinea As Color
            Get
                Return _colorLinea
            End Get
            Set(value As Color)
                _colorLinea = value
                Invalidate()
            End Set
        End Property

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Using lapiz As New Pen(_colorLinea)
                e.Graphics.DrawLine(lapiz, 0, 0, Width, 0)
            End Using
        End Sub
    End Class
End Namespace

Namespace Global.BotonAyuda
    Public Class BotonAyuda
        Inherits UserControl
        Public Property WebAyuda As String
    End Class
End Namespace

Namespace Global.LocucionVoz
    Public Class LocucionVozMini
        Inherits UserControl
        Public Property AudiosBotonAyuda As String
        Public Property AudiosNomPrograma As String
        Public Property AudiosTipoProgramaAyuda As String
        Public Property ColorFondoBoton As Color
        Public Property IdAudio As String
    End Class
End Namespace
