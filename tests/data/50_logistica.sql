-- Logistica test data (ids prefixed LOG / L): company LOG1 in two regions, LOG2 beside it.
INSERT INTO empresas VALUES ('LOG1', 'LOGISTICA UNO'), ('LOG2', 'LOGISTICA DOS');
INSERT INTO gob_regiones (id_region, region) VALUES ('L1', 'LOG NORTE'), ('L2', 'LOG SUR');
INSERT INTO gob_zonas (id_zona, zona, id_region) VALUES ('L1', 'LOG ZONA A', 'L1'), ('L2', 'LOG ZONA B', 'L1'),
    ('L3', 'LOG ZONA C', 'L2');
INSERT INTO sucursales (id_sucursal, nombre, id_zona, id_empresa) VALUES ('LOG-S1', 'LOG MONTERREY', 'L1', 'LOG1'),
    ('LOG-S2', 'LOG SALTILLO', 'L2', 'LOG1'), ('LOG-S3', 'LOG MERIDA', 'L3', 'LOG1'), ('LOG-S4', 'LOG TORREON', 'L1', 'LOG2');
INSERT INTO clientes (id_cliente, nombre, id_sucursal) VALUES ('LOGC1', 'LOG CLIENTE UNO', 'LOG-S1'),
    ('LOGC2', 'LOG CLIENTE DOS', 'LOG-S2');
INSERT INTO articulos (id_articulo, descripcion) VALUES ('LOGA1', 'LOG ACEITE 1L'), ('LOGA2', 'LOG GRASA 1KG');
-- January: on time and complete; late and complete; on time and short. February: both; not delivered.
INSERT INTO pedidos VALUES
    ('LOGP1', 'LOG1', 'LOG-S1', 'LOGC1', '2024-01-05', '2024-01-08', '2024-01-06', '2024-01-07'),
    ('LOGP2', 'LOG1', 'LOG-S1', 'LOGC2', '2024-01-10', '2024-01-12', '2024-01-11', '2024-01-15'),
    ('LOGP3', 'LOG1', 'LOG-S2', 'LOGC1', '2024-01-20', '2024-01-25', '2024-01-22', '2024-01-24'),
    ('LOGP4', 'LOG1', 'LOG-S2', 'LOGC2', '2024-02-03', '2024-02-06', '2024-02-04', '2024-02-05'),
    ('LOGP5', 'LOG1', 'LOG-S3', 'LOGC1', '2024-02-10', '2024-02-14', NULL, NULL),
    ('LOGP6', 'LOG2', 'LOG-S4', 'LOGC1', '2024-01-07', '2024-01-09', '2024-01-08', '2024-01-08');
INSERT INTO pedido_det VALUES ('LOGP1', 1, 'LOGA1', 10, 10), ('LOGP2', 1, 'LOGA1', 5, 5), ('LOGP3', 1, 'LOGA2', 8, 6),
    ('LOGP4', 1, 'LOGA1', 4, 4), ('LOGP4', 2, 'LOGA2', 2, 2), ('LOGP5', 1, 'LOGA2', 3, 0), ('LOGP6', 1, 'LOGA1', 1, 1);
