' Sustituto del módulo Utilidades del fabricante, que no se puede obtener: el usuario y el registro
' de incidencias, que se graba en la tabla Incidencias de Deploy\BD\Contabilidad.mdb.
Imports System.Data.OleDb

Namespace Global
    Public Module Utilidades
        Public usuario As String = Environment.UserName

        Public Sub GenerarIncidencia(ByVal descripcion As String, ByVal dato1 As String, ByVal dato2 As String, ByVal dato3 As String,
                                     ByVal codigo As Integer, ByVal usuario As String, ByVal texto As String)
            Dim conexion As UtilidadesNet.ConexionNet = UtilidadesNet.ConexionNet.AbrirConexion()
            Dim cmd As New OleDbCommand("INSERT INTO Incidencias (Descripcion, Codigo, Usuario, Texto) VALUES (?, ?, ?, ?)", conexion._conexion)
            cmd.Parameters.AddWithValue("Descripcion", descripcion)
            cmd.Parameters.AddWithValue("Codigo", codigo)
            cmd.Parameters.AddWithValue("Usuario", usuario)
            cmd.Parameters.AddWithValue("Texto", texto)
            cmd.ExecuteNonQuery()
            conexion._conexion.Close()
        End Sub
    End Module
End Namespace
