-- Sellers' income statement (frmEdoVendedores through con_repVendedores).

-- The sellers' operating expenses, one row per expense with its concept.
CREATE TABLE gastos_vendedor (id serial PRIMARY KEY, id_vendedor text NOT NULL REFERENCES vendedores,
    fecha timestamp NOT NULL, concepto text NOT NULL, importe numeric NOT NULL);

-- The invoice lines of the litres detail plus GastoTT, the seller's expenses between the two dates
-- (repeated on each of the seller's lines). An empty list or seller takes everything.
CREATE FUNCTION rep_sp_rpt_ventas_diarias_det_edo(segmentos text[], canales text[], zonas text[], sucursales text[],
    vendedor text, moneda text, fechainicio text, fechafin text)
RETURNS TABLE ("Movimiento_Fact" text, "Movimiento_ReFact" text, "TipoDocto" text, "Sucursal" text, "Id_Zona" text, "Zona" text,
    "Fecha_Fact" timestamp, "Fecha_ReFact" timestamp, "ID_Vendedor" text, "Vendedor" text, "Folio" text, "ID_Cliente" text,
    "Cliente" text, "Articulo" text, "ArticuloR" text, "Descripcion" text, "Litros" numeric, "Importe_sin_IVA" numeric,
    "Importe_con_IVA" numeric, "Importe_Costo" numeric, "Margen" numeric, "Importe_CostoC" numeric, "MargenC" numeric,
    "Cantidad" numeric, "GastoTT" numeric)
LANGUAGE sql AS $$
    SELECT d.*, (SELECT coalesce(sum(g.importe), 0) FROM gastos_vendedor g WHERE g.id_vendedor = d."ID_Vendedor"
            AND g.fecha BETWEEN fechainicio::timestamp AND fechafin::timestamp)
    FROM rep_sp_rpt_ventas_diarias_det(segmentos, canales, zonas, sucursales, '', moneda, fechainicio, fechafin) d
    WHERE vendedor = '' OR d."ID_Vendedor" = vendedor $$;

-- A seller's figures per month of the range: group 1 the sales lines (LITROS, VENTAS, COSTO DE VENTA,
-- UTILIDAD BRUTA), group 2 each expense concept and last TOTAL GASTOS; with the month's sales and litres.
CREATE FUNCTION edo_cifras(mesinicio integer, mesfinal integer, anioinicio integer, aniofinal integer, vendedor text)
RETURNS TABLE (grupo integer, orden integer, concepto text, mes date, importe numeric, ventas numeric, litros numeric)
LANGUAGE sql AS $$
    WITH meses AS (SELECT generate_series(make_date(anioinicio, mesinicio, 1), make_date(aniofinal, mesfinal, 1),
            interval '1 month')::date AS mes),
    vtas AS (SELECT m.mes, coalesce(sum(d.litros), 0) AS litros, coalesce(sum(d.importe), 0) AS ventas,
            coalesce(sum(d.costo), 0) AS costo
        FROM meses m LEFT JOIN facturas f ON date_trunc('month', f.fecha) = m.mes AND f.id_vendedor = vendedor
            AND f.tipo_docto = 'FACTURA' AND f.estatus = 'VIGENTE'
        LEFT JOIN factura_det d ON d.movimiento = f.movimiento GROUP BY m.mes),
    gastos AS (SELECT date_trunc('month', g.fecha)::date AS mes, g.concepto, sum(g.importe) AS importe
        FROM gastos_vendedor g WHERE g.id_vendedor = vendedor GROUP BY 1, 2)
    SELECT 1, c.orden, c.concepto, v.mes, c.importe, v.ventas, v.litros
    FROM vtas v, LATERAL (VALUES (1, 'LITROS', v.litros), (2, 'VENTAS', v.ventas), (3, 'COSTO DE VENTA', v.costo),
        (4, 'UTILIDAD BRUTA', v.ventas - v.costo)) c(orden, concepto, importe)
    UNION ALL
    SELECT 2, 1, g.concepto, g.mes, g.importe, v.ventas, v.litros FROM gastos g JOIN vtas v ON v.mes = g.mes
    UNION ALL
    SELECT 2, 2, 'TOTAL GASTOS', v.mes, coalesce((SELECT sum(g.importe) FROM gastos g WHERE g.mes = v.mes), 0),
        v.ventas, v.litros FROM vtas v $$;

-- One group of edo_cifras as the statement table: CONCEPTO, then for each month "MES AAAA" (amount),
-- "% MES AAAA" (share of the month's sales) and "$/LT MES AAAA" (amount per litre), 0 where there is none.
CREATE FUNCTION edo_tabla(grupo integer, mesinicio integer, mesfinal integer, anioinicio integer, aniofinal integer,
    vendedor text) RETURNS refcursor LANGUAGE plpgsql AS $$
DECLARE
    c refcursor := 'estado';
    m date;
    etiqueta text;
    columnas text := '';
BEGIN
    FOR m IN SELECT generate_series(make_date(anioinicio, mesinicio, 1), make_date(aniofinal, mesfinal, 1),
            interval '1 month')::date LOOP
        etiqueta := (ARRAY['ENE', 'FEB', 'MAR', 'ABR', 'MAY', 'JUN', 'JUL', 'AGO', 'SEP', 'OCT', 'NOV', 'DIC'])
            [extract(month FROM m)] || ' ' || extract(year FROM m);
        columnas := columnas || format(', coalesce(sum(importe) FILTER (WHERE mes = %1$L), 0) AS %2$I'
            ', coalesce(sum(importe / nullif(ventas, 0)) FILTER (WHERE mes = %1$L), 0) AS %3$I'
            ', coalesce(sum(importe / nullif(litros, 0)) FILTER (WHERE mes = %1$L), 0) AS %4$I',
            m, etiqueta, '% ' || etiqueta, '$/LT ' || etiqueta);
    END LOOP;
    OPEN c FOR EXECUTE format('SELECT concepto AS "CONCEPTO"%s FROM edo_cifras($1, $2, $3, $4, $5) WHERE grupo = $6 '
        'GROUP BY orden, concepto ORDER BY orden, concepto', columnas)
        USING mesinicio, mesfinal, anioinicio, aniofinal, vendedor, grupo;
    RETURN c;
END $$;

CREATE FUNCTION cli_sp_generareporteresultadosmes(mesinicio integer, mesfinal integer, anioinicio integer,
    aniofinal integer, vendedor text) RETURNS refcursor LANGUAGE sql AS $$
    SELECT edo_tabla(1, mesinicio, mesfinal, anioinicio, aniofinal, vendedor) $$;

CREATE FUNCTION cli_sp_generareporteestadorvendedor(mesinicio integer, mesfinal integer, anioinicio integer,
    aniofinal integer, vendedor text) RETURNS refcursor LANGUAGE sql AS $$
    SELECT edo_tabla(2, mesinicio, mesfinal, anioinicio, aniofinal, vendedor) $$;
