Imports System.IO
Imports System.Reflection
Imports Mono.Data.Sqlite

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Base de las pruebas: cada una empieza con una base de datos de ejemplo nueva junto al programa
''' y cierra al final las ventanas que quedan abiertas.
''' </summary>
Public MustInherit Class PruebaPantalla
    Implements IDisposable

    Protected ReadOnly RutaBD As String = Path.Combine(Application.StartupPath, "Deploy", "BD", "Contabilidad.mdb")

    Protected Sub New()
        Directory.CreateDirectory(Path.GetDirectoryName(RutaBD))
        Directory.CreateDirectory(Path.Combine(Application.StartupPath, "Imagenes"))
        CrearBD(RutaBD, "Contabilidad.sql")
    End Sub

    Protected Shared Sub CrearBD(ByVal ruta As String, ByVal script As String)
        SqliteConnection.ClearAllPools()
        If File.Exists(ruta) Then File.Delete(ruta)
        Using c As New SqliteConnection("Data Source=" & ruta)
            c.Open()
            Using cmd = c.CreateCommand()
                cmd.CommandText = File.ReadAllText(Path.Combine(Application.StartupPath, "BD", script))
                cmd.ExecuteNonQuery()
            End Using
        End Using
    End Sub

    ''' <summary>Primer valor de una consulta sobre la base de datos de ejemplo.</summary>
    Protected Function Leer(ByVal sql As String) As Object
        Using c As New SqliteConnection("Data Source=" & RutaBD)
            c.Open()
            Using cmd = c.CreateCommand()
                cmd.CommandText = sql
                Return cmd.ExecuteScalar()
            End Using
        End Using
    End Function

    Protected Sub Ejecutar(ByVal sql As String)
        Using c As New SqliteConnection("Data Source=" & RutaBD)
            c.Open()
            Using cmd = c.CreateCommand()
                cmd.CommandText = sql
                cmd.ExecuteNonQuery()
            End Using
        End Using
    End Sub

    ''' <summary>Abre la pantalla como el menú: con la conexión de ConexionNet.AbrirConexion.</summary>
    Protected Function AbrirPantalla(Optional ByVal idioma As String = "ESP") As frmPrincipal
        Dim conexion = UtilidadesNet.ConexionNet.AbrirConexion()._conexion
        Dim pantalla As frmPrincipal = frmPrincipal.Instance(conexion, "C", "BFEBFBFF000906EA", idioma)
        pantalla.Show()
        Application.DoEvents()
        Return pantalla
    End Function

    ''' <summary>Pulsa Salir y vuelve a abrir la pantalla.</summary>
    Protected Function Reabrir(ByVal pantalla As frmPrincipal) As frmPrincipal
        Buscar(Of Button)(pantalla, "bt_salir").PerformClick()
        Return AbrirPantalla()
    End Function

    Protected Shared Function Buscar(Of T As Control)(ByVal formulario As Control, ByVal nombre As String) As T
        Return CType(formulario.Controls.Find(nombre, True)(0), T)
    End Function

    ''' <summary>Escribe el texto en la caja como el usuario: la última tecla llega a KeyPress.</summary>
    Protected Shared Sub Escribir(ByVal formulario As Control, ByVal caja As String, ByVal texto As String)
        Dim control = Buscar(Of TextBox)(formulario, caja)
        control.Text = texto
        Disparar(control, "OnKeyPress", New KeyPressEventArgs(texto(texto.Length - 1)))
    End Sub

    ''' <summary>Lanza un evento protegido del control (OnClick, OnKeyPress...).</summary>
    Protected Shared Sub Disparar(ByVal control As Control, ByVal metodo As String, ByVal argumentos As EventArgs)
        control.GetType().GetMethod(metodo, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(control, New Object() {argumentos})
    End Sub

    ''' <summary>
    ''' Ejecuta la acción y contesta con respuesta cada diálogo modal que se abra mientras tanto.
    ''' Devuelve los diálogos contestados, en orden.
    ''' </summary>
    Protected Shared Function Responder(ByVal accion As Action, ByVal respuesta As Action(Of Form)) As List(Of Form)
        Dim contestados As New List(Of Form)
        Dim reloj As New Timer With {.Interval = 100}
        AddHandler reloj.Tick, Sub()
                                   For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                                       If f.Modal AndAlso f.Visible AndAlso Not contestados.Contains(f) Then
                                           contestados.Add(f)
                                           ' Se contesta fuera del Tick, para que el reloj siga en el diálogo que abra la respuesta.
                                           f.BeginInvoke(respuesta, f)
                                       End If
                                   Next
                               End Sub
        reloj.Start()
        Try
            accion()
        Finally
            reloj.Stop()
            reloj.Dispose()
        End Try
        Return contestados
    End Function

    ''' <summary>Pulsa ACEPTAR CAMBIOS y cierra los mensajes que salgan.</summary>
    Protected Shared Function Aceptar(ByVal pantalla As frmPrincipal) As List(Of Form)
        Return Responder(Sub() Buscar(Of Button)(pantalla, "bt_aceptar").PerformClick(), Sub(f) f.Close())
    End Function

    ''' <summary>Pulsa el botón del diálogo con ese texto, o lo cierra (mensajes).</summary>
    Protected Shared Sub Pulsar(ByVal dialogo As Form, ByVal texto As String)
        For Each b As Button In Todos(Of Button)(dialogo)
            If b.Text = texto Then b.PerformClick() : Return
        Next
        dialogo.Close()
    End Sub

    Protected Shared Function Todos(Of T As Control)(ByVal padre As Control) As List(Of T)
        Dim lista As New List(Of T)
        For Each c As Control In padre.Controls
            If TypeOf c Is T Then lista.Add(CType(c, T))
            lista.AddRange(Todos(Of T)(c))
        Next
        Return lista
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            f.Close()
        Next
        Application.DoEvents()
    End Sub
End Class
