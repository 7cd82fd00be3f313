-- Configuración (configuracioncmd.mdb): la última conexión usada.
CREATE TABLE CONEXIONULTIMA (Disco TEXT, Procesador TEXT);
INSERT INTO CONEXIONULTIMA VALUES ('C', 'BFEBFBFF000906EA');
