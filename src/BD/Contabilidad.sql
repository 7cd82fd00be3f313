-- Base de datos de la empresa de ejemplo (Contabilidad.mdb), en SQL para SQLite.
CREATE TABLE DatosEmpresaFacturacion (Nombre TEXT, NIF TEXT, Direccion TEXT, Poblacion TEXT, Provincia TEXT, Pais TEXT,
    Mail TEXT, Web TEXT, Telefono TEXT, CP TEXT, Logo TEXT, Fact_completa TEXT);
INSERT INTO DatosEmpresaFacturacion VALUES ('Empresa de Ejemplo S.L.', 'B12345678', 'Calle Mayor, 1', 'Bilbao', 'Bizkaia', 'España',
    'info@empresaejemplo.es', 'www.empresaejemplo.es', '944000000', '48001', '', 'True');

-- Tamaño del papel: A4, A5 o TK1.
CREATE TABLE EmpresaImpresion (ESPR_COD_EMPRESA TEXT, ESPR_PATH_IMG TEXT);
INSERT INTO EmpresaImpresion VALUES ('', 'A4');

-- Parámetros "Parametro, Valor, Activo" de la pantalla.
CREATE TABLE Parametros (Parametro TEXT PRIMARY KEY, Valor TEXT, Activo INTEGER);
INSERT INTO Parametros VALUES ('Doble Numeracion', 'SI', 1);
INSERT INTO Parametros VALUES ('AutoFirma TicketBai', 'NO', 0);
INSERT INTO Parametros VALUES ('AutoFirma VeriFactu', 'NO', 0);
INSERT INTO Parametros VALUES ('Generar Facturas Rectificativas', 'NO', 0);

-- Primer número de la siguiente factura y de la siguiente boleta.
CREATE TABLE FacturaVenta (factura TEXT);
INSERT INTO FacturaVenta VALUES ('26');
CREATE TABLE BoletaVenta (factura TEXT);
INSERT INTO BoletaVenta VALUES ('11');
CREATE TABLE FECHAS_NUM_FACTURA (empre_num_key TEXT, NUM_FAC_INICIAL INTEGER, PRIMER_NUM_FAC_ST INTEGER);

-- Datos de prueba: facturas (F) y boletas (B) con sus líneas.
CREATE TABLE Facturas (NumFactura INTEGER, Tipo TEXT, Fecha TEXT, Cliente TEXT, Total REAL);
INSERT INTO Facturas VALUES (24, 'F', '2026-01-10', 'Cliente de prueba', 121.0);
INSERT INTO Facturas VALUES (25, 'F', '2026-01-11', 'Cliente de prueba', 60.5);
INSERT INTO Facturas VALUES (10, 'B', '2026-01-11', 'Contado', 12.1);
CREATE TABLE LineasFactura (NumFactura INTEGER, Tipo TEXT, Articulo TEXT, Cantidad REAL, Precio REAL);
INSERT INTO LineasFactura VALUES (24, 'F', 'Artículo de prueba', 2, 50.0);
INSERT INTO LineasFactura VALUES (25, 'F', 'Artículo de prueba', 1, 50.0);
INSERT INTO LineasFactura VALUES (10, 'B', 'Café', 1, 10.0);

CREATE TABLE configuracion (idioma TEXT, Eliminar_datos INTEGER);
INSERT INTO configuracion VALUES ('ESP', 0);
CREATE TABLE Config_Pers_Disco_Procesador (DISCO TEXT, PROCESADOR TEXT);
INSERT INTO Config_Pers_Disco_Procesador VALUES ('C', 'BFEBFBFF000906EA');
CREATE TABLE Idiomas (Nombre_Corto TEXT);
INSERT INTO Idiomas VALUES ('spa');

-- Traducciones de los textos de las pantallas (IdiomasNet), para el idioma de configuracion.
CREATE TABLE Traducciones (Idioma TEXT, Texto TEXT, Traduccion TEXT);
INSERT INTO Traducciones VALUES ('ENG', 'Datos de la empresa', 'Company data');
INSERT INTO Traducciones VALUES ('ENG', 'Nombre y apellidos:', 'Name:');
INSERT INTO Traducciones VALUES ('ENG', 'Dirección:', 'Address:');
INSERT INTO Traducciones VALUES ('ENG', 'ACEPTAR CAMBIOS', 'SAVE CHANGES');
INSERT INTO Traducciones VALUES ('ENG', 'CANCELAR CAMBIOS', 'CANCEL CHANGES');
INSERT INTO Traducciones VALUES ('ENG', 'Salir', 'Exit');
INSERT INTO Traducciones VALUES ('ENG', 'Continuar', 'Continue');
INSERT INTO Traducciones VALUES ('ENG', 'Cancelar', 'Cancel');
INSERT INTO Traducciones VALUES ('ENG', 'Salir    ', 'Exit');

CREATE TABLE Incidencias (Descripcion TEXT, Codigo INTEGER, Usuario TEXT, Texto TEXT);
