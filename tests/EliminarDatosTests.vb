Imports System.IO

''' <summary>Borrado de los datos de prueba (FrmEliminarDatos).</summary>
Public Class EliminarDatosTests
    Inherits PruebaPantalla

    ''' <summary>
    ''' Clicks the delete-test-data button while Responder watches for modal dialogs, and answers
    ''' each one through Pulsar. A dialog that has a button with this text gets that button clicked;
    ''' any other dialog, such as a plain message, is just closed.
    ''' </summary>
    Private Function PulsarEliminar(ByVal pantalla As frmPrincipal, ByVal boton As String) As List(Of Form)
        Return Responder(Sub() Buscar(Of Button)(pantalla, "bt_eliminardatosprueba").PerformClick(), Sub(f) Pulsar(f, boton))
    End Function

    <Fact>
    Public Sub Continuar_BorraLosDatosDePruebaYOcultaElBoton()
        Dim pantalla = AbrirPantalla()
        ' Two dialogs are expected with Continuar: first the FrmEliminarDatos confirmation, then
        ' one more message that Pulsar closes because it has no Continuar button.
        Dim dialogos = PulsarEliminar(pantalla, "Continuar")

        Assert.IsType(Of FrmEliminarDatos)(dialogos(0))
        Assert.Equal(2, dialogos.Count)
        Assert.False(dialogos(0).Visible)
        Assert.Equal(0L, Leer("SELECT COUNT(*) FROM Facturas"))
        Assert.Equal(0L, Leer("SELECT COUNT(*) FROM LineasFactura"))
        Assert.Equal("Empresa de Ejemplo S.L.", Leer("SELECT Nombre FROM DatosEmpresaFacturacion"))
        ' The reopened screen hides the button because of this stored 1, so the check after
        ' Reabrir depends on this write having happened.
        Assert.Equal(1L, Leer("SELECT Eliminar_datos FROM configuracion"))

        pantalla = Reabrir(pantalla)
        Assert.False(Buscar(Of Button)(pantalla, "bt_eliminardatosprueba").Visible)
        Assert.Equal("Su Ultimo Número es :0", Buscar(Of Label)(pantalla, "lb_ultimonumero").Text)
    End Sub

    <Fact>
    Public Sub Cancelar_NoBorraNada()
        Dim pantalla = AbrirPantalla()
        ' With Cancelar only the confirmation appears, and the sample data keeps all three
        ' invoices.
        Dim dialogos = PulsarEliminar(pantalla, "Cancelar")

        Assert.False(Assert.Single(dialogos).Visible)
        Assert.Equal(3L, Leer("SELECT COUNT(*) FROM Facturas"))
        Assert.Equal(0L, Leer("SELECT Eliminar_datos FROM configuracion"))
    End Sub

    <Fact>
    Public Sub SinParametros_TomaLaUltimaConexionDeConfiguracion()
        ' A fresh folder for each run keeps an earlier configuracioncmd.mdb from being picked up.
        ' The environment variable is set before the parameterless form is built, because the test
        ' expects it to find its configuration under this folder's c\Env\Nomados path.
        Dim unidades = Path.Combine(Path.GetTempPath(), "unidades" & Guid.NewGuid().ToString("N"))
        Dim configuracion = Path.Combine(unidades, "c", "Env", "Nomados", "configuracioncmd.mdb")
        Directory.CreateDirectory(Path.GetDirectoryName(configuracion))
        CrearBD(configuracion, "configuracioncmd.sql")
        Environment.SetEnvironmentVariable("OLEDB_UNIDADES", unidades)

        Dim eliminar As New FrmEliminarDatos()
        eliminar.Show()

        Assert.True(eliminar.Visible)
        Assert.StartsWith("Al pulsar Continuar", Buscar(Of Label)(eliminar, "Label24").Text)
    End Sub
End Class
