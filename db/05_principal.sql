-- Main window and its dashboards: the sales dashboard (DashBoardVentas), the usage log
-- (FrmReporteLog) and the receivables dashboard (DashBoardAdmon). Login and the password change
-- query usuarios and accesos_perfil directly (db/01_esquema.sql).

-- The sales dashboard: eight result sets, read by position, about the current month.
-- Sales are live invoices (FACTURA, VIGENTE); amounts are without tax unless the column says con IVA.
CREATE FUNCTION sp_vtas_informacion() RETURNS SETOF refcursor LANGUAGE plpgsql AS $$
DECLARE
    ini timestamp := date_trunc('month', current_date);
    fin timestamp := date_trunc('month', current_date) + interval '1 month';
    lts refcursor := 'vtas_lts'; imp refcursor := 'vtas_imp'; dia refcursor := 'vtas_dia';
    mov refcursor := 'vtas_mov'; art refcursor := 'vtas_art'; topv refcursor := 'vtas_topv';
    lowv refcursor := 'vtas_lowv'; cli refcursor := 'vtas_cli';
BEGIN
    CREATE TEMP TABLE vtas_mes ON COMMIT DROP AS
        SELECT f.fecha, f.id_vendedor, f.id_cliente, d.id_articulo, d.litros, d.importe, d.iva
        FROM facturas f JOIN factura_det d ON d.movimiento = f.movimiento
        WHERE f.tipo_docto = 'FACTURA' AND f.estatus = 'VIGENTE' AND f.fecha >= ini AND f.fecha < fin;

    -- Litres: the same month last year, this month, and the month's projection.
    OPEN lts FOR SELECT
        (SELECT coalesce(sum(d.litros), 0) FROM facturas f JOIN factura_det d ON d.movimiento = f.movimiento
         WHERE f.tipo_docto = 'FACTURA' AND f.estatus = 'VIGENTE'
           AND f.fecha >= ini - interval '1 year' AND f.fecha < fin - interval '1 year') AS "Lts_FacturadoAnt",
        (SELECT coalesce(sum(litros), 0) FROM vtas_mes) AS "Lts_FacturadoAct",
        (SELECT coalesce(sum(p.litros), 0) FROM proyecciones p
         WHERE p.anio = extract(year FROM ini) AND p.mes = extract(month FROM ini)) AS "Lts_ProyectadoAct";
    RETURN NEXT lts;

    OPEN imp FOR SELECT coalesce(sum(importe), 0) AS "ImpsinIva_FacturadoAct",
        coalesce(sum(importe + iva), 0) AS "ImpconIva_FacturadoAct" FROM vtas_mes;
    RETURN NEXT imp;

    -- Today's and yesterday's sales (yesterday may fall in the month before).
    OPEN dia FOR SELECT
        coalesce(sum(d.litros) FILTER (WHERE f.fecha::date = current_date), 0) AS "Lts_FacturadoHoy",
        coalesce(sum(d.importe) FILTER (WHERE f.fecha::date = current_date), 0) AS "ImpsinIva_FacturadoHoy",
        coalesce(sum(d.litros) FILTER (WHERE f.fecha::date = current_date - 1), 0) AS "Lts_FacturadoAyer",
        coalesce(sum(d.importe) FILTER (WHERE f.fecha::date = current_date - 1), 0) AS "ImpsinIva_FacturadoAyer"
        FROM facturas f JOIN factura_det d ON d.movimiento = f.movimiento
        WHERE f.tipo_docto = 'FACTURA' AND f.estatus = 'VIGENTE' AND f.fecha >= current_date - 1;
    RETURN NEXT dia;

    -- The month's cancelled invoices and live credit notes: how many and for how much.
    OPEN mov FOR SELECT
        (SELECT count(*) FROM facturas f WHERE f.tipo_docto = 'FACTURA' AND f.estatus = 'CANCELADA'
           AND f.fecha >= ini AND f.fecha < fin) AS "Num_FacturasCanc_Mes",
        (SELECT coalesce(sum(d.importe), 0) FROM facturas f JOIN factura_det d ON d.movimiento = f.movimiento
         WHERE f.tipo_docto = 'FACTURA' AND f.estatus = 'CANCELADA' AND f.fecha >= ini AND f.fecha < fin) AS "Imp_FacturasCanc_Mes",
        (SELECT count(*) FROM notas_credito n WHERE n.estatus = 'VIGENTE' AND n.fecha >= ini AND n.fecha < fin) AS "Num_NCR_Mes",
        (SELECT coalesce(sum(n.importe), 0) FROM notas_credito n
         WHERE n.estatus = 'VIGENTE' AND n.fecha >= ini AND n.fecha < fin) AS "Imp_NCR_Mes";
    RETURN NEXT mov;

    OPEN art FOR SELECT v.id_articulo AS "Articulo", a.descripcion AS "Descripcion",
        v.id_articulo || ' ' || a.descripcion AS "Nombre", sum(v.litros) AS "Litros",
        round(sum(v.importe) / nullif(sum(v.litros), 0), 2) AS "PrecioLto"
        FROM vtas_mes v JOIN articulos a ON a.id_articulo = v.id_articulo
        GROUP BY v.id_articulo, a.descripcion ORDER BY sum(v.litros) DESC, v.id_articulo LIMIT 5;
    RETURN NEXT art;

    -- The five sellers with the most litres this month, and the five with the fewest.
    OPEN topv FOR SELECT v.id_vendedor AS "Id_Vendedor", n.nombre AS "Nombre", sum(v.litros) AS "Litros",
        sum(v.importe) AS "Importe"
        FROM vtas_mes v JOIN vendedores n ON n.id_vendedor = v.id_vendedor
        GROUP BY v.id_vendedor, n.nombre ORDER BY sum(v.litros) DESC, v.id_vendedor LIMIT 5;
    RETURN NEXT topv;

    OPEN lowv FOR SELECT v.id_vendedor AS "Id_Vendedor", n.nombre AS "Nombre", sum(v.litros) AS "Litros",
        sum(v.importe) AS "Importe"
        FROM vtas_mes v JOIN vendedores n ON n.id_vendedor = v.id_vendedor
        GROUP BY v.id_vendedor, n.nombre ORDER BY sum(v.litros), v.id_vendedor LIMIT 5;
    RETURN NEXT lowv;

    OPEN cli FOR SELECT v.id_cliente AS "Id_Cliente", c.nombre AS "Nombre", sum(v.litros) AS "Litros",
        sum(v.importe) AS "Importe"
        FROM vtas_mes v JOIN clientes c ON c.id_cliente = v.id_cliente
        GROUP BY v.id_cliente, c.nombre ORDER BY sum(v.litros) DESC, v.id_cliente LIMIT 5;
    RETURN NEXT cli;
END $$;

-- The usage log regLogs writes, whole days from desde to hasta, newest first.
CREATE FUNCTION sp_reportelog(desde timestamp, hasta timestamp)
RETURNS TABLE ("Fecha" timestamp, "Usuario" text, "Modulo" text, "Pantalla" text, "Accion" text, "Detalle" text)
LANGUAGE sql AS $$
    SELECT fecha, usuario, id_modulo, pantalla, accion, detalle FROM log_consultas
    WHERE fecha >= desde::date AND fecha < hasta::date + 1 ORDER BY fecha DESC, id DESC $$;

-- The receivables dashboard: the totals today (one row), then the ten clients with the largest
-- overdue balance. Receivables are the live invoices with a balance; overdue ones are past vencimiento.
CREATE FUNCTION sp_admon_informacion() RETURNS SETOF refcursor LANGUAGE plpgsql AS $$
DECLARE
    tot refcursor := 'admon_tot'; cli refcursor := 'admon_cli';
BEGIN
    OPEN tot FOR SELECT coalesce(sum(saldo), 0) AS "Saldo_Total",
        coalesce(sum(saldo) FILTER (WHERE vencimiento < current_date), 0) AS "Saldo_Vencido",
        count(*) AS "Facturas_Abiertas"
        FROM facturas WHERE tipo_docto = 'FACTURA' AND estatus = 'VIGENTE' AND saldo > 0;
    RETURN NEXT tot;

    OPEN cli FOR SELECT f.id_cliente AS "Id_Cliente", c.nombre AS "Nombre",
        sum(f.saldo) FILTER (WHERE f.vencimiento < current_date) AS "Saldo_Vencido", sum(f.saldo) AS "Saldo_Total",
        count(*) FILTER (WHERE f.vencimiento < current_date) AS "Facturas"
        FROM facturas f JOIN clientes c ON c.id_cliente = f.id_cliente
        WHERE f.tipo_docto = 'FACTURA' AND f.estatus = 'VIGENTE' AND f.saldo > 0
        GROUP BY f.id_cliente, c.nombre HAVING sum(f.saldo) FILTER (WHERE f.vencimiento < current_date) > 0
        ORDER BY 3 DESC, f.id_cliente LIMIT 10;
    RETURN NEXT cli;
END $$;
