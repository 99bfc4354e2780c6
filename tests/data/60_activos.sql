-- Vehicles for the vehicle picker's tests (FrmModal_Vehiculo opens on company EAGLE's branches).
INSERT INTO empresas VALUES ('EAGLE', 'EAGLE') ON CONFLICT DO NOTHING;
INSERT INTO sucursales (id_sucursal, nombre, id_empresa) VALUES ('ACT-S1', 'ACT TORREON', 'EAGLE'),
    ('ACT-S2', 'ACT SALTILLO', 'EAGLE');
INSERT INTO activos.vehiculos (id_vehiculo, matricula, id_sucursal, nombre, marca, modelo, anio, estatus, id_largo) VALUES
    (601, 'ACT-101-A', 'ACT-S1', 'PIPA 01', 'INTERNATIONAL', '4300', 2019, 'OPERACION', 'ACTV-0000601'),
    (602, 'ACT-202-B', 'ACT-S2', 'PIPA 02', 'INTERNATIONAL', '4300', 2020, 'OPERACION', 'ACTV-0000602'),
    (603, 'ACT-303-C', 'ACT-S1', 'CAMIONETA 03', 'NISSAN', 'NP300', 2018, 'TALLER', 'ACTV-0000603');
