-- Logistica: the orders behind the service dashboard (FrmDashboardGlobal) and its filter lists,
-- and the article look-ups (frmSelArticulo, TraeArticulo, ExisteArticulo).

-- An order: promised date, first visit and the delivery that closed it (NULL while pending).
CREATE TABLE pedidos (id_pedido text PRIMARY KEY, id_empresa text REFERENCES empresas,
    id_sucursal text REFERENCES sucursales, id_cliente text REFERENCES clientes, fecha_pedido timestamp NOT NULL,
    fecha_compromiso timestamp NOT NULL, fecha_primera_visita timestamp, fecha_entrega_completa timestamp);
CREATE TABLE pedido_det (id_pedido text REFERENCES pedidos, renglon integer NOT NULL,
    id_articulo text REFERENCES articulos, cantidad numeric NOT NULL, entregada numeric NOT NULL DEFAULT 0,
    PRIMARY KEY (id_pedido, renglon));

CREATE SCHEMA srv;

-- Companies as the dashboard binds them: the name first, the id second.
CREATE FUNCTION srv.empresas() RETURNS TABLE ("Empresa" text, id_empresa text) LANGUAGE sql AS $$
    SELECT nombre, id_empresa FROM empresas ORDER BY id_empresa $$;

CREATE FUNCTION srv.regionesxempresa(idempresa text) RETURNS TABLE (id_region text, "Region" text) LANGUAGE sql AS $$
    SELECT DISTINCT r.id_region, r.region FROM gob_regiones r JOIN gob_zonas z ON z.id_region = r.id_region
    JOIN sucursales s ON s.id_zona = z.id_zona
    WHERE r.estatus = 'ACTIVO' AND s.estatus = 'ACTIVO' AND s.id_empresa = idempresa ORDER BY r.region $$;

-- zonas holds zone list items ("id-zona"); their first two characters are the id.
CREATE FUNCTION srv.sucursalesxempresa(idempresa text, zonas text[]) RETURNS TABLE ("Sucursal" text) LANGUAGE sql AS $$
    SELECT nombre FROM sucursales
    WHERE estatus = 'ACTIVO' AND id_empresa = idempresa AND id_zona IN (SELECT left(v, 2) FROM unnest(zonas) v)
    ORDER BY nombre $$;

-- One row per order of the company and the branches (names) asked for, ordered in the period:
-- periodo 0 fechainicio to fechafin (whole days), 1 the week from fechainicio, 2 fechainicio's month.
-- idcliente and articulo "0" mean all; with an article the units are that article's.
CREATE FUNCTION srv.dashboardprincipal(fechainicio timestamp, fechafin timestamp, periodo integer, idcliente text,
    articulo text, idempresa text, sucursales text[])
RETURNS TABLE ("Pedido" text, "Sucursal" text, "Cliente" text, "Nombre Cliente" text, "Fecha Pedido" timestamp,
    "Fecha Compromiso" timestamp, "Fecha Primera Visita" timestamp, "Fecha Entrega Completa" timestamp,
    "Unidades Pedidas" numeric, "Unidades Entregadas" numeric, "Completo a Tiempo" integer,
    "Completo en unidades" integer, "Dias Entrega Primera Visita" integer, "Dias Entrega Completa" integer)
LANGUAGE sql AS $$
    SELECT p.id_pedido, s.nombre, p.id_cliente, c.nombre, p.fecha_pedido, p.fecha_compromiso, p.fecha_primera_visita,
        p.fecha_entrega_completa, sum(d.cantidad), sum(d.entregada),
        CASE WHEN p.fecha_entrega_completa::date <= p.fecha_compromiso::date THEN 1 ELSE 0 END,
        CASE WHEN sum(d.entregada) >= sum(d.cantidad) THEN 1 ELSE 0 END,
        p.fecha_primera_visita::date - p.fecha_pedido::date, p.fecha_entrega_completa::date - p.fecha_pedido::date
    FROM pedidos p JOIN sucursales s ON s.id_sucursal = p.id_sucursal JOIN clientes c ON c.id_cliente = p.id_cliente
    JOIN pedido_det d ON d.id_pedido = p.id_pedido
    WHERE p.id_empresa = idempresa AND s.nombre = ANY (sucursales)
        AND (idcliente = '0' OR p.id_cliente = idcliente) AND (articulo = '0' OR d.id_articulo = articulo)
        AND p.fecha_pedido >= CASE periodo WHEN 2 THEN date_trunc('month', fechainicio) ELSE fechainicio::date END
        AND p.fecha_pedido < CASE periodo WHEN 0 THEN fechafin::date + 1 WHEN 1 THEN fechainicio::date + 7
            ELSE date_trunc('month', fechainicio) + interval '1 month' END
    GROUP BY p.id_pedido, s.nombre, c.nombre
    ORDER BY p.fecha_pedido, p.id_pedido $$;

-- The dashboard's indicators per branch, over the same orders (day averages over the orders that have them).
CREATE FUNCTION srv.dashboardxsucursal(fechainicio timestamp, fechafin timestamp, periodo integer, idcliente text,
    articulo text, idempresa text, sucursales text[])
RETURNS TABLE ("Sucursal" text, "Pedidos" integer, "Nivel de Servicio" numeric, "Fill Rate" numeric, "OTIF" numeric,
    "Dias Primera Visita" numeric, "Dias Entrega Completa" numeric, "Logrados" integer, "Fallidos" integer)
LANGUAGE sql AS $$
    SELECT p."Sucursal", count(*)::integer,
        round(100.0 * sum(p."Completo a Tiempo") / count(*), 2), round(100.0 * sum(p."Completo en unidades") / count(*), 2),
        round(100.0 * sum(p."Completo a Tiempo" * p."Completo en unidades") / count(*), 2),
        round(coalesce(avg(p."Dias Entrega Primera Visita"), 0), 2), round(coalesce(avg(p."Dias Entrega Completa"), 0), 2),
        sum(p."Completo a Tiempo" * p."Completo en unidades")::integer,
        (count(*) - sum(p."Completo a Tiempo" * p."Completo en unidades"))::integer
    FROM srv.dashboardprincipal(fechainicio, fechafin, periodo, idcliente, articulo, idempresa, sucursales) p
    GROUP BY p."Sucursal" ORDER BY p."Sucursal" $$;

-- Articles whose code or description holds texto (frmSelArticulo).
CREATE FUNCTION sp_buscaarticulos(texto text) RETURNS TABLE ("Articulo" text, "Descripcion" text) LANGUAGE sql AS $$
    SELECT id_articulo, descripcion FROM articulos
    WHERE id_articulo ILIKE '%' || texto || '%' OR descripcion ILIKE '%' || texto || '%' ORDER BY id_articulo $$;

-- The article with that code (none when unknown).
CREATE FUNCTION sp_traearticulo(articulo text) RETURNS TABLE ("Articulo" text, "Descripcion" text) LANGUAGE sql AS $$
    SELECT id_articulo, descripcion FROM articulos WHERE id_articulo = articulo $$;
