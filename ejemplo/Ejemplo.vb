''' <summary>
''' Ejemplo de programa anfitrión: hace la parte del menú del punto de venta. Abre la conexión a
''' la empresa y abre la pantalla de datos de la empresa. Argumento opcional: el idioma.
''' </summary>
Module Ejemplo
    Sub Main(ByVal args As String())
        Dim conexion = UtilidadesNet.ConexionNet.AbrirConexion()._conexion
        Dim idioma As String = If(args.Length > 0, args(0), "ESP")
        Application.Run(DatosdelaEmpresa.frmPrincipal.Instance(conexion, "C", "BFEBFBFF000906EA", idioma))
    End Sub
End Module
