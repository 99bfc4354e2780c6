-- Main window and dashboards test data (ids prefixed PR), dated from today.
-- Users: PRADMIN (all menu groups), PRVENTAS (VENTAS only, so no Dashboards panel) and PRCAMBIO (password change).
-- Sales this month by only two sellers (fewer than the three points the charts start with):
-- today PRF1 (PRV1, 350 L) and PRF2 (PRV2, 120 L), yesterday PRF3 (PRV1, 40 L); PRF4 cancelled today;
-- a year ago PRF5 (700 L); projection 900 L; one live and one cancelled credit note today.
-- Receivables: PRF6 (PRC1, 2500 overdue) and PRF7 (PRC2, 1200 not due).
INSERT INTO empresas VALUES ('PRE', 'PR EMPRESA');
INSERT INTO sucursales (id_sucursal, nombre, id_empresa) VALUES ('PR-S1', 'PR MATRIZ', 'PRE');
INSERT INTO vendedores (id_vendedor, nombre, id_sucursal) VALUES ('PRV1', 'PR VENDEDOR UNO', 'PR-S1'),
    ('PRV2', 'PR VENDEDOR DOS', 'PR-S1');
INSERT INTO clientes (id_cliente, nombre, id_sucursal, id_vendedor) VALUES ('PRC1', 'PR CLIENTE UNO', 'PR-S1', 'PRV1'),
    ('PRC2', 'PR CLIENTE DOS', 'PR-S1', 'PRV2');
INSERT INTO articulos VALUES ('PRA1', 'PR ACEITE 4L', 4, 'PZA'), ('PRA2', 'PR GRASA 1KG', 1, 'PZA');
INSERT INTO facturas (movimiento, folio, id_empresa, id_sucursal, id_vendedor, id_cliente, fecha, estatus, vencimiento, saldo)
    SELECT mv, '50' || right(mv, 1), 'PRE', 'PR-S1', v, c, f, e, vt, s FROM (VALUES
        ('PRF1', 'PRV1', 'PRC1', current_date + time '10:00', 'VIGENTE', NULL, 0),
        ('PRF2', 'PRV2', 'PRC2', current_date + time '11:00', 'VIGENTE', NULL, 0),
        ('PRF3', 'PRV1', 'PRC1', current_date - 1 + time '12:00', 'VIGENTE', NULL, 0),
        ('PRF4', 'PRV2', 'PRC2', current_date + time '09:00', 'CANCELADA', NULL, 0),
        ('PRF5', 'PRV1', 'PRC1', current_date - interval '1 year', 'VIGENTE', NULL, 0),
        ('PRF6', 'PRV1', 'PRC1', current_date - 60, 'VIGENTE', current_date - 30, 2500),
        ('PRF7', 'PRV2', 'PRC2', current_date - 10, 'VIGENTE', current_date + 20, 1200)) x (mv, v, c, f, e, vt, s);
INSERT INTO factura_det (movimiento, renglon, id_articulo, cantidad, litros, precio, importe, iva) VALUES
    ('PRF1', 1, 'PRA1', 75, 300, 80, 6000, 960), ('PRF1', 2, 'PRA2', 50, 50, 30, 1500, 240),
    ('PRF2', 1, 'PRA1', 30, 120, 80, 2400, 384), ('PRF3', 1, 'PRA2', 40, 40, 25, 1000, 160),
    ('PRF4', 1, 'PRA1', 20, 80, 80, 1600, 256), ('PRF5', 1, 'PRA1', 175, 700, 70, 12000, 1920);
INSERT INTO notas_credito VALUES ('PRN1', 'PR-S1', 'PRC1', current_date, 350, 'VIGENTE'),
    ('PRN2', 'PR-S1', 'PRC2', current_date, 999, 'CANCELADA');
INSERT INTO proyecciones VALUES (extract(year FROM current_date), extract(month FROM current_date), 'PR-S1', 900);
INSERT INTO usuarios (usuario, nombre, password, grupo, id_empresa) VALUES
    ('PRADMIN', 'PR ADMINISTRADOR', 'clave1', 'PR DIRECCION', 'PRE'),
    ('PRVENTAS', 'PR VENDEDORA', 'clave2', 'PR VENTAS', 'PRE'), ('PRCAMBIO', '', 'vieja1', 'PR VENTAS', 'PRE');
INSERT INTO accesos_perfil VALUES ('PR DIRECCION', 'VENTAS'), ('PR DIRECCION', 'FINANZAS'),
    ('PR DIRECCION', 'DASHBOARDS'), ('PR DIRECCION', 'RECURSOS HUMANOS'), ('PR VENTAS', 'VENTAS');
-- The usage log: two rows yesterday, one ten days ago.
INSERT INTO log_consultas (usuario, id_modulo, pantalla, accion, detalle, fecha) VALUES
    ('PRADMIN', 'ENETREPORTESADMON', 'frmLitrosXvendedor', 'CONSULTA', 'PR ZONA', current_date - 1 + time '09:00'),
    ('PRVENTAS', 'ENETREPORTESADMON', 'frmDesempeño', 'CONSULTA', 'PR PLAN', current_date - 1 + time '17:30'),
    ('PRADMIN', 'ENETREPORTESADMON', 'frmEdoVendedores', 'EXPORTAR', 'PR VIEJO', current_date - 10 + time '12:00');
