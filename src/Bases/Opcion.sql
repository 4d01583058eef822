CREATE TABLE usuarios (usuario TEXT, contrasena TEXT, estado TEXT, descripcion TEXT, dni TEXT, internet TEXT, id INTEGER PRIMARY KEY);
INSERT INTO usuarios (usuario, contrasena, descripcion, dni, id) VALUES ('admin', 'admin', 'administrador', '01', 1);
CREATE TABLE fechas (fecha TEXT);
CREATE TABLE jornada (jornada TEXT, estado TEXT);
INSERT INTO jornada VALUES ('1', 'ABIERTA');
CREATE TABLE dolar (dolaroficial DOUBLE, dolarblue DOUBLE, dolarmayorista DOUBLE);
INSERT INTO dolar VALUES (0, 0, 0);
