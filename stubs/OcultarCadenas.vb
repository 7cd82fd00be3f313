' Sustituto de la función del fabricante que oculta sus cadenas. No se descifra ninguna: devuelve
' siempre un texto vacío.
Namespace Global.A
    Public Module c8bc10cb5d25b7161c1a6f181b2f5607a
        Public Function c2116125bdef47f9f4bdc5304693b00c1(ByVal n As Integer) As String
            Return ""
        End Function
    End Module
End Namespace
