-- Analisis de cliente test data (ids prefixed AN), dated from today.
-- Client ANC1 (term 30 days): paid off 20, 40 and 24 days after invoicing (the second past the term),
-- one paid long before the 14 months, one open and overdue 10 days, one open and not due.
INSERT INTO sucursales (id_sucursal, nombre) VALUES ('AN-S1', 'AN CENTRO'), ('AN-S2', 'AN NORTE');
INSERT INTO clientes (id_cliente, nombre, id_sucursal, plazo) VALUES ('ANC1', 'AN CLIENTE UNO', 'AN-S1', 30),
    ('ANC2', 'AN CLIENTE DOS', 'AN-S2', 15);
INSERT INTO articulos (id_articulo, descripcion, litros, unidad) VALUES ('ANA1', 'AN ACEITE 4L', 4, 'GAL'),
    ('ANA2', 'AN REFRIGERANTE 1L', 1, 'PZA');
INSERT INTO facturas (movimiento, folio, id_sucursal, id_cliente, fecha, vencimiento, saldo, fecha_pago) VALUES
    ('ANF1', '2001', 'AN-S1', 'ANC1', current_date - 100, current_date - 70, 0, current_date - 80),
    ('ANF2', '2002', 'AN-S1', 'ANC1', current_date - 70, current_date - 40, 0, current_date - 30),
    ('ANF3', '2003', 'AN-S2', 'ANC1', current_date - 60, current_date - 30, 0, current_date - 36),
    ('ANF4', '2004', 'AN-S1', 'ANC1', current_date - 500, current_date - 470, 0, current_date - 450),
    ('ANF5', '2005', 'AN-S1', 'ANC1', current_date - 40, current_date - 10, 1000, NULL),
    ('ANF6', '2006', 'AN-S2', 'ANC1', current_date - 5, current_date + 25, 500, NULL);
INSERT INTO factura_det (movimiento, renglon, id_articulo, cantidad, litros, precio, importe, iva, costo, costo_c) VALUES
    ('ANF1', 1, 'ANA1', 10, 40, 25, 250, 40, 200, 180), ('ANF2', 1, 'ANA2', 20, 20, 5, 100, 16, 75, 70),
    ('ANF3', 1, 'ANA1', 5, 20, 30, 150, 24, 120, 100), ('ANF4', 1, 'ANA1', 1, 4, 30, 30, 4.8, 20, 20),
    ('ANF5', 1, 'ANA1', 4, 16, 250, 1000, 160, 800, 750), ('ANF6', 1, 'ANA2', 10, 10, 40, 400, 64, 300, 280);
