CREATE TABLE clientes (codcli TEXT, razonsoc TEXT, cuit TEXT, tipoiva TEXT, domicilio TEXT, ciudad TEXT, provincia TEXT);
