-- Analisis de cliente (frmAnalisisCliente): the branch list, the client look-up and the procedures behind
-- the Dias Pago, Cartera and Venta Cliente tabs. Receivables are facturas.saldo / vencimiento / fecha_pago.
-- sucursal is a branch name, or 'TODAS' for every branch.

-- Active branch names of that type ('' = every type).
CREATE FUNCTION sp_sucursalesxtipo(tiposucursal text) RETURNS TABLE ("Sucursal" text) LANGUAGE sql AS $$
    SELECT nombre FROM sucursales WHERE estatus = 'ACTIVO' AND (tiposucursal = '' OR tipo = tiposucursal)
    ORDER BY nombre $$;

-- The client's name and credit term; no row when the id is unknown.
CREATE FUNCTION cli_sp_traecliente(cliente text) RETURNS TABLE (nombre text, plazo integer) LANGUAGE sql AS $$
    SELECT nombre, plazo FROM clientes WHERE id_cliente = cliente $$;

-- The client's invoices paid off from fechainicio to fechafin (whole days), with their days to pay
-- (payment date minus invoice date) and amount with tax, oldest payment first.
CREATE FUNCTION cli_sp_diaspago(cliente text, sucursal text, fechainicio timestamp, fechafin timestamp)
RETURNS TABLE (id_cliente text, "Cliente" text, "Sucursal" text, "TipoDocto" text, "Folio" text, "AMF" text,
    "FechaFactura" timestamp, "AMP" text, "FechaPagoFinal" timestamp, "DiasPago" integer, "Importe" numeric)
LANGUAGE sql AS $$
    SELECT f.id_cliente, c.nombre, s.nombre, f.tipo_docto, f.folio, to_char(f.fecha, 'YYYY-MM'), f.fecha,
        to_char(f.fecha_pago, 'YYYY-MM'), f.fecha_pago, f.fecha_pago::date - f.fecha::date,
        (SELECT coalesce(sum(d.importe + d.iva), 0) FROM factura_det d WHERE d.movimiento = f.movimiento)
    FROM facturas f JOIN clientes c ON c.id_cliente = f.id_cliente JOIN sucursales s ON s.id_sucursal = f.id_sucursal
    WHERE f.id_cliente = cliente AND (sucursal = 'TODAS' OR s.nombre = sucursal) AND f.estatus = 'VIGENTE'
        AND f.saldo = 0 AND f.fecha_pago >= fechainicio::date AND f.fecha_pago < fechafin::date + 1
    ORDER BY f.fecha_pago, f.folio $$;

-- The client's open invoices today: term, days overdue (0 while not due), days in the portfolio and balance.
CREATE FUNCTION cli_sp_cartera(cliente text, sucursal text)
RETURNS TABLE (id_cliente text, "Cliente" text, id_sucursal text, numero text, fecha text, fechavence text,
    "Plazo" integer, "DiasVencidos" integer, "DiasCartera" integer, total numeric)
LANGUAGE sql AS $$
    SELECT f.id_cliente, c.nombre, f.id_sucursal, f.folio, to_char(f.fecha, 'DD/MM/YYYY'),
        to_char(f.vencimiento, 'DD/MM/YYYY'), f.vencimiento::date - f.fecha::date,
        greatest(current_date - f.vencimiento::date, 0), current_date - f.fecha::date, f.saldo
    FROM facturas f JOIN clientes c ON c.id_cliente = f.id_cliente JOIN sucursales s ON s.id_sucursal = f.id_sucursal
    WHERE f.id_cliente = cliente AND (sucursal = 'TODAS' OR s.nombre = sucursal) AND f.estatus = 'VIGENTE'
        AND f.saldo > 0
    ORDER BY f.fecha, f.folio $$;

-- The client's sales by branch and article in the fourteen months up to this one (column k is the month
-- 14 - k months before this one, as the grid's headers), invoices from fechainicio's month to fechafin:
-- Sucursal, Codigo, Producto, Presentacion, Factor (litres a unit), Litros1..14, Margen1..14 and MargenC1..14
-- (fractions of the amount, on costo and costo_c) and Precio1..14 (amount a litre), the sales grid's column order.
-- A second result set holds the totals row.
CREATE FUNCTION cli_sp_ventacliente(cliente text, sucursal text, fechainicio timestamp, fechafin timestamp)
RETURNS SETOF refcursor LANGUAGE plpgsql AS $$
DECLARE
    det refcursor := 'det';
    tot refcursor := 'tot';
    columnas text;
    origen text := ' FROM (SELECT s.nombre AS suc, a.id_articulo, a.descripcion, a.unidad, a.litros AS factor,
            d.litros, d.importe, d.costo, d.costo_c, (extract(year FROM f.fecha) * 12 + extract(month FROM f.fecha)
            - extract(year FROM current_date) * 12 - extract(month FROM current_date) + 14)::int AS mes
        FROM facturas f JOIN factura_det d ON d.movimiento = f.movimiento JOIN articulos a ON a.id_articulo = d.id_articulo
        JOIN sucursales s ON s.id_sucursal = f.id_sucursal
        WHERE f.id_cliente = $1 AND ($2 = ''TODAS'' OR s.nombre = $2) AND f.estatus = ''VIGENTE''
            AND f.fecha >= date_trunc(''month'', $3) AND f.fecha < $4::date + 1) v';
BEGIN
    SELECT string_agg(x, ', ' ORDER BY g, k) INTO columnas FROM (
        SELECT 1 AS g, k, format('coalesce(sum(litros) FILTER (WHERE mes = %s), 0) AS "Litros%s"', k, k) AS x
        FROM generate_series(1, 14) k
        UNION ALL SELECT 2, k, format('sum(importe - costo) FILTER (WHERE mes = %s)
            / nullif(sum(importe) FILTER (WHERE mes = %s), 0) AS "Margen%s"', k, k, k) FROM generate_series(1, 14) k
        UNION ALL SELECT 3, k, format('sum(importe - costo_c) FILTER (WHERE mes = %s)
            / nullif(sum(importe) FILTER (WHERE mes = %s), 0) AS "MargenC%s"', k, k, k) FROM generate_series(1, 14) k
        UNION ALL SELECT 4, k, format('sum(importe) FILTER (WHERE mes = %s)
            / nullif(sum(litros) FILTER (WHERE mes = %s), 0) AS "Precio%s"', k, k, k) FROM generate_series(1, 14) k) c;
    OPEN det FOR EXECUTE 'SELECT suc AS "Sucursal", id_articulo AS "Codigo", descripcion AS "Producto",
        unidad AS "Presentacion", factor AS "Factor", ' || columnas || origen
        || ' GROUP BY suc, id_articulo, descripcion, unidad, factor ORDER BY suc, id_articulo'
        USING cliente, sucursal, fechainicio, fechafin;
    RETURN NEXT det;
    OPEN tot FOR EXECUTE 'SELECT ''TOTAL'' AS "Sucursal", '''' AS "Codigo", '''' AS "Producto", '''' AS "Presentacion",
        NULL::numeric AS "Factor", ' || columnas || origen
        USING cliente, sucursal, fechainicio, fechafin;
    RETURN NEXT tot;
END $$;
