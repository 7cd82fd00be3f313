' Sustituto de System.Data.OleDb (solo los miembros que se llaman): Mono no implementa OleDb
' ni hay motor de Access. Abre el fichero de "Data Source" como base de datos SQLite con
' Mono.Data.Sqlite. Las barras invertidas pasan a barras; una ruta con letra de unidad
' ("c:\...") se busca bajo la carpeta que indica la variable de entorno OLEDB_UNIDADES
' ($OLEDB_UNIDADES/c/...).
Imports System.IO
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public Class OleDbConnection
        Implements IDisposable

        Public Property ConnectionString As String
        Friend Sqlite As SqliteConnection

        Public Sub New(ByVal cadena As String)
            ConnectionString = cadena
        End Sub

        ''' <summary>Fichero de la base de datos, con la ruta ya traducida a esta máquina.</summary>
        Public ReadOnly Property DataSource As String
            Get
                Dim ruta As String = ""
                For Each parte As String In Split(ConnectionString, ";")
                    Dim pos As Integer = parte.IndexOf("=")
                    If pos > 0 AndAlso Trim(parte.Substring(0, pos)).ToLower = "data source" Then ruta = Trim(parte.Substring(pos + 1))
                Next
                ruta = ruta.Replace("\", "/")
                If ruta.Length > 1 AndAlso ruta(1) = ":"c Then
                    ruta = Environment.GetEnvironmentVariable("OLEDB_UNIDADES") & "/" & Char.ToLower(ruta(0)) & ruta.Substring(2)
                End If
                Return ruta
            End Get
        End Property

        Public ReadOnly Property State As ConnectionState
            Get
                If Sqlite Is Nothing Then Return ConnectionState.Closed
                Return Sqlite.State
            End Get
        End Property

        Public Sub Open()
            ' Como Access, no crea el fichero si no existe.
            Sqlite = New SqliteConnection("Data Source=" & DataSource & ";FailIfMissing=True")
            Sqlite.Open()
        End Sub

        Public Sub Close()
            If Sqlite IsNot Nothing Then Sqlite.Close()
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            Close()
        End Sub
    End Class

    Public Class OleDbCommand
        Public Property CommandText As String
        Public Property Connection As OleDbConnection
        Public ReadOnly Property Parameters As New OleDbParameterCollection

        Public Sub New(ByVal sql As String, ByVal conexion As OleDbConnection)
            CommandText = sql
            Connection = conexion
        End Sub

        ''' <summary>Comando SQLite con los parámetros "?" en el orden en que se añadieron.</summary>
        Friend Function Preparar() As SqliteCommand
            Dim cmd As SqliteCommand = Connection.Sqlite.CreateCommand()
            cmd.CommandText = CommandText
            For Each valor As Object In Parameters.Valores
                Dim p As SqliteParameter = cmd.CreateParameter()
                p.Value = valor
                cmd.Parameters.Add(p)
            Next
            Return cmd
        End Function

        Public Function ExecuteNonQuery() As Integer
            Return Preparar().ExecuteNonQuery()
        End Function

        Public Function ExecuteScalar() As Object
            Return Preparar().ExecuteScalar()
        End Function
    End Class

    Public Class OleDbParameterCollection
        Friend ReadOnly Valores As New List(Of Object)

        Public Sub AddWithValue(ByVal nombre As String, ByVal valor As Object)
            Valores.Add(valor)
        End Sub
    End Class

End Namespace
