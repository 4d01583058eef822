CREATE TABLE articulos (codigo TEXT, descripcion TEXT, costo REAL, recargo REAL, neto REAL, iva REAL, lista1 REAL, descuento REAL, contado REAL, stock REAL);
