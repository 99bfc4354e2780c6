-- quadeNia database, PostgreSQL dialect (reached through the SQL Server stand-in in stubs/SqlServer).
-- Tables shared by every report; each report's procedures live in the files after this one.

CREATE TABLE empresas (id_empresa text PRIMARY KEY, nombre text NOT NULL);
CREATE TABLE gob_regiones (id_region text PRIMARY KEY, region text NOT NULL, estatus text NOT NULL DEFAULT 'ACTIVO');
CREATE TABLE gob_zonas (id_zona text PRIMARY KEY, zona text NOT NULL, id_region text REFERENCES gob_regiones,
    estatus text NOT NULL DEFAULT 'ACTIVO');
CREATE TABLE sucursales (id_sucursal text PRIMARY KEY, nombre text NOT NULL, id_zona text REFERENCES gob_zonas,
    id_empresa text REFERENCES empresas, tipo text NOT NULL DEFAULT 'VENTAS', estatus text NOT NULL DEFAULT 'ACTIVO');
CREATE TABLE vendedores (id_vendedor text PRIMARY KEY, nombre text NOT NULL, id_sucursal text REFERENCES sucursales,
    estatus text NOT NULL DEFAULT 'ACTIVO');
CREATE TABLE clientes (id_cliente text PRIMARY KEY, nombre text NOT NULL, rfc text NOT NULL DEFAULT '',
    direccion text NOT NULL DEFAULT '', id_sucursal text REFERENCES sucursales, id_vendedor text REFERENCES vendedores,
    segmento text NOT NULL DEFAULT '', canal text NOT NULL DEFAULT '', plazo integer NOT NULL DEFAULT 30);
CREATE TABLE articulos (id_articulo text PRIMARY KEY, descripcion text NOT NULL, litros numeric NOT NULL DEFAULT 0,
    unidad text NOT NULL DEFAULT 'PZA');

-- Invoices (tipo_docto FACTURA) with their lines; saldo and vencimiento are the receivables. A line's costo
-- and costo_c are the cost of the whole line (all its units), beside its importe.
CREATE TABLE facturas (movimiento text PRIMARY KEY, folio text NOT NULL, tipo_docto text NOT NULL DEFAULT 'FACTURA',
    id_empresa text REFERENCES empresas, id_sucursal text REFERENCES sucursales, id_vendedor text REFERENCES vendedores,
    id_cliente text REFERENCES clientes, fecha timestamp NOT NULL, moneda text NOT NULL DEFAULT 'MXN',
    estatus text NOT NULL DEFAULT 'VIGENTE', uuid text NOT NULL DEFAULT '', movimiento_refact text NOT NULL DEFAULT '',
    fecha_refact timestamp, vencimiento timestamp, saldo numeric NOT NULL DEFAULT 0, fecha_pago timestamp);
CREATE TABLE factura_det (movimiento text REFERENCES facturas, renglon integer NOT NULL,
    id_articulo text REFERENCES articulos, cantidad numeric NOT NULL, litros numeric NOT NULL, precio numeric NOT NULL,
    importe numeric NOT NULL, iva numeric NOT NULL, costo numeric NOT NULL DEFAULT 0, costo_c numeric NOT NULL DEFAULT 0,
    PRIMARY KEY (movimiento, renglon));
CREATE TABLE notas_credito (movimiento text PRIMARY KEY, id_sucursal text REFERENCES sucursales,
    id_cliente text REFERENCES clientes, fecha timestamp NOT NULL, importe numeric NOT NULL,
    estatus text NOT NULL DEFAULT 'VIGENTE');
-- Litres projected for a branch's month.
CREATE TABLE proyecciones (anio integer, mes integer, id_sucursal text REFERENCES sucursales, litros numeric NOT NULL,
    PRIMARY KEY (anio, mes, id_sucursal));

CREATE TABLE usuarios (usuario text PRIMARY KEY, nombre text NOT NULL DEFAULT '', password text NOT NULL,
    grupo text NOT NULL, tipo_perfil text NOT NULL DEFAULT 'INCLUYENTE', ver_costos text NOT NULL DEFAULT 'SI',
    id_empresa text REFERENCES empresas);
-- The menu groups (VENTAS, FINANZAS, DASHBOARDS, RECURSOS HUMANOS, ...) each user group may open.
CREATE TABLE accesos_perfil (grupo_usuario text NOT NULL, grupo text NOT NULL, PRIMARY KEY (grupo_usuario, grupo));
CREATE TABLE log_consultas (id serial PRIMARY KEY, usuario text NOT NULL, id_modulo text NOT NULL, pantalla text NOT NULL,
    accion text NOT NULL, detalle text NOT NULL, fecha timestamp NOT NULL);
