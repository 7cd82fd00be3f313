' Sustituto de UtilidadesNet.ComprobacionesNet, librería del fabricante que no se puede obtener.
Namespace Global.UtilidadesNet

    Public Class ComprobacionesNet

        ''' <summary>Devuelve solo las cifras del texto.</summary>
        Public Function textoSoloNumeros(ByVal texto As String) As String
            Dim resultado As String = ""
            For Each caracter As Char In texto
                If Char.IsDigit(caracter) Then resultado &= caracter
            Next
            Return resultado
        End Function
    End Class

End Namespace
