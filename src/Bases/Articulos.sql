CREATE TABLE articulos (codigo TEXT, descripcion TEXT, costo DOUBLE, recargo DOUBLE, neto DOUBLE, iva DOUBLE, lista1 DOUBLE, descuento DOUBLE, contado DOUBLE, stock DOUBLE);
