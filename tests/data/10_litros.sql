-- Litros (frmLitrosXvendedor) and frmSelCliente: region Q1 with zones Q1 (NORTE) and Q2 (SUR), sales of July 2011.
INSERT INTO empresas VALUES ('EAGLE', 'EAGLE') ON CONFLICT DO NOTHING;
INSERT INTO gob_regiones (id_region, region) VALUES ('Q1', 'LTS REGION');
INSERT INTO gob_zonas (id_zona, zona, id_region) VALUES ('Q1', 'LTS NORTE', 'Q1'), ('Q2', 'LTS SUR', 'Q1');
INSERT INTO sucursales (id_sucursal, nombre, id_zona, id_empresa) VALUES
    ('LTS-S1', 'LTS MONTERREY', 'Q1', 'EAGLE'), ('LTS-S2', 'LTS SALTILLO', 'Q1', 'EAGLE'), ('LTS-S3', 'LTS MERIDA', 'Q2', 'EAGLE');
INSERT INTO vendedores (id_vendedor, nombre, id_sucursal) VALUES
    ('LTV1', 'ANA LTS', 'LTS-S1'), ('LTV2', 'BETO LTS', 'LTS-S1'), ('LTV3', 'CARLA LTS', 'LTS-S2'), ('LTV4', 'DIEGO LTS', 'LTS-S3');
INSERT INTO clientes (id_cliente, nombre, rfc, direccion, id_sucursal, id_vendedor, segmento, canal, plazo) VALUES
    ('LTC1', 'LTS TALLER UNO', 'TUN110701AB1', 'AV JUAREZ 1', 'LTS-S1', 'LTV1', 'LTS MAYOREO', 'LTS DIRECTO', 30),
    ('LTC2', 'LTS TALLER DOS', 'TDO110701AB2', 'AV JUAREZ 2', 'LTS-S1', 'LTV1', 'LTS MAYOREO', 'LTS DIRECTO', 30),
    ('LTC3', 'LTS TRANSPORTES TRES', 'TTR110701AB3', 'CALLE HIDALGO 3', 'LTS-S1', 'LTV1', 'LTS MAYOREO', 'LTS DIRECTO', 15),
    ('LTC4', 'LTS FLOTILLA CUATRO', 'FCU110701AB4', 'AV JUAREZ 4', 'LTS-S1', 'LTV1', 'LTS MAYOREO', 'LTS DIRECTO', 30),
    ('LTC5', 'LTS REFACCIONARIA CINCO', 'RCI110701AB5', 'AV JUAREZ 5', 'LTS-S1', 'LTV2', 'LTS MENUDEO', 'LTS DIRECTO', 30),
    ('LTC6', 'LTS AGENCIA SEIS', 'ASE110701AB6', 'AV JUAREZ 6', 'LTS-S2', 'LTV3', 'LTS MENUDEO', 'LTS DIRECTO', 30),
    ('LTC7', 'LTS GARAGE SIETE', 'GSI110701AB7', 'AV JUAREZ 7', 'LTS-S3', 'LTV4', 'LTS MENUDEO', 'LTS DIRECTO', 30);
INSERT INTO articulos (id_articulo, descripcion, litros, unidad) VALUES
    ('LTA1', 'LTS ACEITE MOTOR 15W40', 19, 'CUB'), ('LTA2', 'LTS ANTICONGELANTE', 4, 'GAL');
INSERT INTO facturas (movimiento, folio, id_empresa, id_sucursal, id_vendedor, id_cliente, fecha, estatus, uuid) VALUES
    ('LTS-0001', '1001', 'EAGLE', 'LTS-S1', 'LTV1', 'LTC1', '2011-07-04 10:00', 'VIGENTE', 'UUID-LTS-0001'),
    ('LTS-0002', '1002', 'EAGLE', 'LTS-S1', 'LTV1', 'LTC2', '2011-07-05 10:00', 'VIGENTE', 'UUID-LTS-0002'),
    ('LTS-0003', '1003', 'EAGLE', 'LTS-S1', 'LTV1', 'LTC3', '2011-07-06 10:00', 'VIGENTE', 'UUID-LTS-0003'),
    ('LTS-0004', '1004', 'EAGLE', 'LTS-S1', 'LTV1', 'LTC3', '2011-07-12 10:00', 'VIGENTE', 'UUID-LTS-0004'),
    ('LTS-0005', '1005', 'EAGLE', 'LTS-S1', 'LTV1', 'LTC4', '2011-07-13 10:00', 'VIGENTE', 'UUID-LTS-0005'),
    ('LTS-0006', '1006', 'EAGLE', 'LTS-S1', 'LTV2', 'LTC5', '2011-07-14 10:00', 'VIGENTE', 'UUID-LTS-0006'),
    ('LTS-0007', '1007', 'EAGLE', 'LTS-S2', 'LTV3', 'LTC6', '2011-07-15 10:00', 'VIGENTE', 'UUID-LTS-0007'),
    ('LTS-0008', '1008', 'EAGLE', 'LTS-S3', 'LTV4', 'LTC7', '2011-07-18 10:00', 'VIGENTE', 'UUID-LTS-0008'),
    ('LTS-0009', '1009', 'EAGLE', 'LTS-S1', 'LTV1', 'LTC1', '2011-07-20 10:00', 'CANCELADA', 'UUID-LTS-0009');
INSERT INTO factura_det (movimiento, renglon, id_articulo, cantidad, litros, precio, importe, iva, costo, costo_c) VALUES
    ('LTS-0001', 1, 'LTA1', 8, 150, 750, 6000, 960, 4500, 4800),
    ('LTS-0002', 1, 'LTA2', 112, 450, 160.71, 18000, 2880, 13500, 14400),
    ('LTS-0003', 1, 'LTA1', 63, 1200, 761.90, 48000, 7680, 36000, 38400),
    ('LTS-0003', 2, 'LTA2', 125, 500, 160.0020, 20000.25, 3200.04, 15000, 16000),
    ('LTS-0004', 1, 'LTA1', 42, 800, 761.90, 32000, 5120, 24000, 25600),
    ('LTS-0005', 1, 'LTA1', 184, 3500, 760.87, 140000, 22400, 105000, 112000),
    ('LTS-0006', 1, 'LTA1', 42, 800, 761.90, 32000, 5120, 24000, 25600),
    ('LTS-0007', 1, 'LTA2', 300, 1200, 160, 48000, 7680, 36000, 38400),
    ('LTS-0008', 1, 'LTA1', 16, 300, 750, 12000, 1920, 9000, 9600),
    ('LTS-0009', 1, 'LTA1', 50, 999, 760, 39960, 6393.60, 29970, 31968);
