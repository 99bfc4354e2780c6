-- Edo. vendedores (tests/EdoVendedoresTests.vb): three sellers in January and February 2025.
-- ANA: sales 3000, cost 1900, expenses 750 -> operating profit 350 (the best);
-- BETO: 500 - 450 - 400 = -350 (the worst); CARLA: 800 - 500 - 200 = 100.
INSERT INTO empresas VALUES ('EV', 'EDO EMPRESA');
INSERT INTO gob_regiones (id_region, region) VALUES ('E4', 'EDO REGION');
INSERT INTO gob_zonas (id_zona, zona, id_region) VALUES ('E4', 'EDO ZONA', 'E4');
INSERT INTO sucursales (id_sucursal, nombre, id_zona, id_empresa) VALUES ('EV-S1', 'EDO SUCURSAL', 'E4', 'EV');
INSERT INTO vendedores (id_vendedor, nombre, id_sucursal) VALUES
    ('EV01', 'ANA EDO', 'EV-S1'), ('EV02', 'BETO EDO', 'EV-S1'), ('EV03', 'CARLA EDO', 'EV-S1');
INSERT INTO clientes (id_cliente, nombre, id_sucursal, id_vendedor, segmento, canal) VALUES
    ('EVC1', 'EDO CLIENTE UNO', 'EV-S1', 'EV01', 'EDO SEG', 'EDO CANAL'),
    ('EVC2', 'EDO CLIENTE DOS', 'EV-S1', 'EV02', 'EDO SEG', 'EDO CANAL'),
    ('EVC3', 'EDO CLIENTE TRES', 'EV-S1', 'EV03', 'EDO SEG', 'EDO CANAL');
INSERT INTO articulos (id_articulo, descripcion, litros) VALUES ('EVA1', 'EDO ACEITE 10 L', 10);
INSERT INTO facturas (movimiento, folio, id_empresa, id_sucursal, id_vendedor, id_cliente, fecha) VALUES
    ('EV-F1', '4001', 'EV', 'EV-S1', 'EV01', 'EVC1', '2025-01-10 10:00'),
    ('EV-F2', '4002', 'EV', 'EV-S1', 'EV01', 'EVC1', '2025-02-14 10:00'),
    ('EV-F3', '4003', 'EV', 'EV-S1', 'EV02', 'EVC2', '2025-01-11 10:00'),
    ('EV-F4', '4004', 'EV', 'EV-S1', 'EV03', 'EVC3', '2025-02-05 10:00');
INSERT INTO factura_det (movimiento, renglon, id_articulo, cantidad, litros, precio, importe, iva, costo, costo_c) VALUES
    ('EV-F1', 1, 'EVA1', 10, 100, 200, 2000, 320, 1200, 1300),
    ('EV-F2', 1, 'EVA1', 5, 50, 200, 1000, 160, 700, 750),
    ('EV-F3', 1, 'EVA1', 2, 20, 250, 500, 80, 450, 460),
    ('EV-F4', 1, 'EVA1', 4, 40, 200, 800, 128, 500, 520);
INSERT INTO gastos_vendedor (id_vendedor, fecha, concepto, importe) VALUES
    ('EV01', '2025-01-15', 'SUELDO', 300), ('EV01', '2025-01-20', 'GASOLINA', 100),
    ('EV01', '2025-02-15', 'SUELDO', 300), ('EV01', '2025-02-20', 'GASOLINA', 50),
    ('EV02', '2025-01-15', 'SUELDO', 400), ('EV03', '2025-02-10', 'SUELDO', 200),
    ('EV01', '2025-03-05', 'SUELDO', 999);
