''' <summary>
''' Constantes de la pantalla de datos de la empresa: consultas y valores que leen y graban
''' frmPrincipal.CargaDatos.vb y frmPrincipal.Grabacion.vb.
''' </summary>
Public Class Constantes

    ''' <summary>
    ''' Nested classes group the SQL text and values that the data-loading code reads; each constant
    ''' is used as written or joined with a value at run time.
    ''' </summary>
    Public Class Consulta
        Public Class [Select]
            ' Se completa con el código de empresa y Consulta.From.IMG_DE_NOMBRE_EMPRE_Where.
            Public Const IMG_DE_NOMBRE_EMPRE As String = "SELECT ESPR_PATH_IMG FROM EmpresaImpresion WHERE ESPR_COD_EMPRESA = '"
            ' El logo se graba en Imagenes, junto al programa.
            Public Const FOTOS_DE_LAS_EMPRESAS As String = "SELECT 'Imagenes/' || NULLIF(Logo, '') AS img_nombre_archivo, Nombre AS NOMBRE_EMP, NIF AS NIF_EMP, Direccion AS DIR_EMP, Poblacion AS POB_EMP, Provincia AS PROV_EMP, Pais AS PAIS_EMP, CP AS CP_EMP, Telefono AS TEL_EMP, Mail AS MAIL_EMP, Web AS WEB_EMP, Fact_completa AS MOSTRAR_INCLUIDOS FROM DatosEmpresaFacturacion"
            ''' <summary>
            ''' This query and NUMERO_BOLETA_INICIAL both alias their column as NUM_FAC_INICIAL, so
            ''' the same reading code serves both.
            ''' </summary>
            Public Const NUMERO_FACTURA_INICIAL As String = "SELECT factura AS NUM_FAC_INICIAL FROM FacturaVenta"
            Public Const NUMERO_BOLETA_INICIAL As String = "SELECT factura AS NUM_FAC_INICIAL FROM BoletaVenta"
            ''' <summary>
            ''' The country is aliased NOMBRE_EMP, and the loading code reads it under that name.
            ''' </summary>
            Public Const CONSULTA_PAIS As String = "SELECT Pais AS NOMBRE_EMP FROM DatosEmpresaFacturacion"
            Public Const TICKETBAI As String = "SELECT Valor FROM Parametros WHERE Parametro = 'AutoFirma TicketBai'"
            Public Const VERIFACTU As String = "SELECT Valor FROM Parametros WHERE Parametro = 'AutoFirma VeriFactu'"
            ''' <summary>
            ''' MAX gives null when no rows match, and UltimoNumFactura turns that into 0.
            ''' </summary>
            Public Const ULTIMO_NUM_FACTURA As String = "SELECT MAX(NumFactura) AS ULTIMO_NUMERO FROM Facturas WHERE Tipo = 'F'"
            Public Const ULTIMO_NUM_BOLETA As String = "SELECT MAX(NumFactura) AS ULTIMO_NUMERO FROM Facturas WHERE Tipo = 'B'"
        End Class

        Public Class From
            ''' <summary>
            ''' Closes the quote opened by IMG_DE_NOMBRE_EMPRE, so company code 01 yields
            ''' ESPR_COD_EMPRESA = '01'.
            ''' </summary>
            Public Const IMG_DE_NOMBRE_EMPRE_Where As String = "'"
        End Class

        Public Class Where
            Public Const BOLETA_INICIAL_ON As String = "SELECT Valor FROM Parametros WHERE Parametro = 'Doble Numeracion' AND Valor = 'SI'"
            Public Const FECHAS_NUM_FACTURA_FIN As String = "''"
        End Class
    End Class

    Public Class Antes
        ''' <summary>
        ''' Read by CargarCheckFacturasRect, which checks the box only for SI.
        ''' </summary>
        Public Const SAL_RECTIFICATIVA As String = "SELECT Valor FROM Parametros WHERE Parametro = 'Generar Facturas Rectificativas'"
    End Class

    Public Class Inserciones
        Public Class Insert
            ''' <summary>
            ''' The A4 written here matches the default the loader assumes when no row exists.
            ''' </summary>
            Public Const IMG_EMPRE As String = "INSERT INTO EmpresaImpresion (ESPR_COD_EMPRESA, ESPR_PATH_IMG) VALUES ('', 'A4')"
            Public Const TICKETBAI_NO As String = "INSERT INTO Parametros (Parametro, Valor, Activo) VALUES ('AutoFirma TicketBai', 'NO', 0)"
        End Class

        Public Class Update
            ' Se graba cuando falta la fila, así que es una inserción.
            Public Const VERIFACTU_NO As String = "INSERT INTO Parametros (Parametro, Valor, Activo) VALUES ('AutoFirma VeriFactu', 'NO', 0)"
        End Class
    End Class

    Public Class Campos
        ''' <summary>
        ''' Column names must match the aliases in the queries above.
        ''' </summary>
        Public Const DIR_EMP As String = "DIR_EMP"
        Public Const VALOR As String = "Valor"
        Public Const ULTIMO_NUMERO As String = "ULTIMO_NUMERO"
    End Class

    Public Class Varios
        Public Const TAMAÑO_HOJA_A4 As String = "A4"
        Public Const CADENA_VACIA As String = ""
        ''' <summary>
        ''' Compared with case, so "si" does not count as yes.
        ''' </summary>
        Public Const SI As String = "SI"
        ''' <summary>
        ''' An Integer that widens to Long when assigned to the last-number results.
        ''' </summary>
        Public Const NUMERO_CERO As Integer = 0
    End Class

    Public Class Separadores
        ''' <summary>
        ''' Joins StartupPath to the relative image paths.
        ''' </summary>
        Public Const BARRA As String = "/"
    End Class

    Public Class Listados
        Public Const LOGOP As String = "Imagenes/logo.bmp"
    End Class

    Public Class Paises
        ''' <summary>
        ''' Lower case, because the stored country is lower-cased before it is compared with this
        ''' value.
        ''' </summary>
        Public Const PAIS_ESPAÑA As String = "españa"
    End Class

End Class
