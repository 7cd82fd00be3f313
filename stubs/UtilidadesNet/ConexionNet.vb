' Sustituto de UtilidadesNet.ConexionNet, librería del fabricante que no se puede obtener: solo
' los miembros que llaman estos ficheros. Ejecuta las sentencias sobre la conexión que recibe; una
' sentencia que falla se informa por la salida de error y no devuelve filas.
Imports System.Data.OleDb

Namespace Global.UtilidadesNet

    Public Class ConexionNet
        Public _conexion As OleDbConnection

        Public Sub New(ByVal conexion As OleDbConnection)
            _conexion = conexion
        End Sub

        ''' <summary>Abre Deploy\BD\Contabilidad.mdb junto al programa.</summary>
        Public Shared Function AbrirConexion() As ConexionNet
            Dim conexion As New OleDbConnection("Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & Application.StartupPath & "\Deploy\BD\Contabilidad.mdb;")
            conexion.Open()
            Return New ConexionNet(conexion)
        End Function

        Public Function ConsultaBD_DataTableReader(ByVal sql As String) As DataTableReader
            Dim tabla As New DataTable
            Try
                tabla.Load(New OleDbCommand(sql, _conexion).Preparar().ExecuteReader())
            Catch ex As Exception
                Console.Error.WriteLine("ConexionNet: " & ex.Message & " [" & sql & "]")
            End Try
            Return tabla.CreateDataReader()
        End Function

        ''' <summary>Ejecuta una sentencia de grabación. Devuelve False si falla.</summary>
        Public Function GrabacionBD(ByVal sql As String) As Boolean
            Try
                Call New OleDbCommand(sql, _conexion).ExecuteNonQuery()
                Return True
            Catch ex As Exception
                Console.Error.WriteLine("ConexionNet: " & ex.Message & " [" & sql & "]")
                Return False
            End Try
        End Function

        ''' <summary>
        ''' Actualiza la tabla con los campos "campo=valor" de parametros y el filtro, si lo hay.
        ''' Si parametros ya es una sentencia completa, la ejecuta tal cual.
        ''' </summary>
        Public Function Update_BD_Local(ByVal tabla As String, ByVal parametros As String, Optional ByVal valores As String = "",
                                        Optional ByVal insertar As Boolean = False, Optional ByVal filtro As String = "",
                                        Optional ByVal borrar As Boolean = False, Optional ByVal campo1 As String = "",
                                        Optional ByVal campo2 As String = "", Optional ByVal campo3 As String = "",
                                        Optional ByVal id As Long = -1) As Boolean
            Dim sql As String = parametros
            If Not parametros.TrimStart.ToUpper.StartsWith("UPDATE ") Then
                sql = "UPDATE " & tabla & " SET " & parametros & IIf(filtro <> "", " WHERE " & filtro, "")
            End If
            Return GrabacionBD(sql)
        End Function
    End Class

End Namespace
