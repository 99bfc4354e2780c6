-- Plan de ventas: one region/zone with two branches, three sellers with last month's objectives and
-- invoices (ids prefixed D3; dates relative to today so the month is always in the year combo).
INSERT INTO empresas VALUES ('EAGLE', 'EAGLE') ON CONFLICT DO NOTHING;
INSERT INTO gob_regiones VALUES ('D3', 'DESEMPENO');
INSERT INTO gob_zonas VALUES ('D3', 'ZDESEMPENO', 'D3');
INSERT INTO sucursales (id_sucursal, nombre, id_zona, id_empresa) VALUES
    ('D3A', 'DES NORTE', 'D3', 'EAGLE'), ('D3B', 'DES SUR', 'D3', 'EAGLE');
INSERT INTO vendedores VALUES ('D301', 'ANA DESEMP', 'D3A'), ('D302', 'BETO DESEMP', 'D3A'), ('D303', 'CARLA DESEMP', 'D3B');
INSERT INTO clientes (id_cliente, nombre, id_sucursal, id_vendedor) VALUES
    ('D3C1', 'ABARROTES UNO', 'D3A', 'D301'), ('D3C2', 'TALLER DOS', 'D3A', 'D301'),
    ('D3C3', 'FLOTILLA TRES', 'D3A', 'D302'), ('D3C4', 'GRANJA CUATRO', 'D3B', 'D303');
INSERT INTO articulos VALUES ('D3-ACE', 'ACEITE 15W40 4L', 4, 'PZA'), ('D3-ANT', 'ANTICONGELANTE 1L', 1, 'PZA');
INSERT INTO objetivos_vendedor
    SELECT extract(year FROM m)::int, extract(month FROM m)::int, v, l
    FROM (VALUES ('D301', 1000), ('D302', 800), ('D303', 600)) o (v, l),
         date_trunc('month', now() - interval '1 month') m;
-- Invoices on days 3, 10 and 20 of last month, and one on day 25 (after the day the tests pick).
INSERT INTO facturas (movimiento, folio, id_empresa, id_sucursal, id_vendedor, id_cliente, fecha)
    SELECT mv, '30' || right(mv, 1), 'EAGLE', s, v, c, date_trunc('month', now() - interval '1 month') + (d - 1) * interval '1 day'
    FROM (VALUES ('D3F1', 'D3A', 'D301', 'D3C1', 3), ('D3F2', 'D3A', 'D301', 'D3C2', 10), ('D3F3', 'D3A', 'D302', 'D3C3', 10),
                 ('D3F4', 'D3B', 'D303', 'D3C4', 20), ('D3F5', 'D3A', 'D301', 'D3C1', 25)) f (mv, s, v, c, d);
INSERT INTO factura_det (movimiento, renglon, id_articulo, cantidad, litros, precio, importe, iva, costo) VALUES
    ('D3F1', 1, 'D3-ACE', 200, 800, 300, 60000, 9600, 45000), ('D3F1', 2, 'D3-ANT', 100, 100, 50, 5000, 800, 4000),
    ('D3F2', 1, 'D3-ACE', 75, 300, 300, 22500, 3600, 16875),
    ('D3F3', 1, 'D3-ACE', 125, 500, 300, 37500, 6000, 28125),
    ('D3F4', 1, 'D3-ANT', 300, 300, 50, 15000, 2400, 12000),
    ('D3F5', 1, 'D3-ACE', 50, 200, 300, 15000, 2400, 11250);
INSERT INTO contactos_reporte (nombre, correo, id_region, id_zona, id_sucursal, id_vendedor) VALUES
    ('GERENTE DESEMPENO', 'gerente.d3@quadenia.example', 'D3', NULL, NULL, NULL),
    ('JEFE DES NORTE', 'norte.d3@quadenia.example', NULL, NULL, 'D3A', NULL),
    ('ANA DESEMP', 'ana.d3@quadenia.example', NULL, NULL, NULL, 'D301');
