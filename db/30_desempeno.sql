-- Plan de ventas (frmDesempeño): sellers' monthly objectives against the litres invoiced up to a day,
-- drilled down to clients, invoices and articles; the contacts the report is mailed to.

-- Litres a seller is to sell in a month (ejercicio = year, periodo = month).
CREATE TABLE objetivos_vendedor (ejercicio integer, periodo integer, id_vendedor text REFERENCES vendedores,
    litros numeric NOT NULL, PRIMARY KEY (ejercicio, periodo, id_vendedor));
-- Who receives the sales reports of a region, zone, branch or seller (any of them may be empty).
CREATE TABLE contactos_reporte (id serial PRIMARY KEY, nombre text NOT NULL, correo text NOT NULL,
    id_region text, id_zona text, id_sucursal text REFERENCES sucursales, id_vendedor text REFERENCES vendedores);

-- Litres of the valid invoices from the first of the month to the end of that day.
CREATE FUNCTION desempeno_ventas(anio integer, mes integer, dia integer)
RETURNS TABLE (movimiento text, id_sucursal text, id_vendedor text, id_cliente text, fecha timestamp, folio text, litros numeric)
LANGUAGE sql AS $$
    SELECT f.movimiento, f.id_sucursal, f.id_vendedor, f.id_cliente, f.fecha, f.folio, sum(d.litros)
    FROM facturas f JOIN factura_det d ON d.movimiento = f.movimiento
    WHERE f.tipo_docto = 'FACTURA' AND f.estatus = 'VIGENTE'
      AND f.fecha >= make_date(anio, mes, 1) AND f.fecha < make_date(anio, mes, dia) + 1
    GROUP BY f.movimiento $$;

-- Sellers of the branches (else of the zones, else of the regions) with an objective or sales in the
-- month, each branch's sellers followed by its total row (empty seller id and name).
CREATE FUNCTION rpt_sp_vtasobjetivosxmes(regiones text[], zonas text[], sucursales text[], anio integer, mes integer,
    dia integer)
RETURNS TABLE ("Sucursal" text, id_vendedor text, "Vendedor" text, "Objetivo" numeric, "Real" numeric,
    diferencia numeric, "DifPercent" numeric)
LANGUAGE sql AS $$
    WITH vend AS (
        SELECT s.nombre AS sucursal, v.id_vendedor, v.nombre,
            coalesce((SELECT o.litros FROM objetivos_vendedor o WHERE o.id_vendedor = v.id_vendedor
                      AND o.ejercicio = anio AND o.periodo = mes), 0) AS objetivo,
            coalesce((SELECT sum(x.litros) FROM desempeno_ventas(anio, mes, dia) x
                      WHERE x.id_vendedor = v.id_vendedor), 0) AS litros
        FROM sucursales s JOIN gob_zonas z ON z.id_zona = s.id_zona JOIN vendedores v ON v.id_sucursal = s.id_sucursal
        WHERE CASE WHEN cardinality(sucursales) > 0 THEN s.nombre = ANY (sucursales)
                   WHEN cardinality(zonas) > 0 THEN s.id_zona IN (SELECT left(t, 2) FROM unnest(zonas) t)
                   ELSE z.id_region IN (SELECT left(t, 2) FROM unnest(regiones) t) END),
    filas AS (
        SELECT sucursal, id_vendedor, nombre, objetivo, litros, 0 AS orden FROM vend WHERE objetivo <> 0 OR litros <> 0
        UNION ALL
        SELECT sucursal, '', '', sum(objetivo), sum(litros), 1 FROM vend WHERE objetivo <> 0 OR litros <> 0
        GROUP BY sucursal)
    SELECT sucursal, id_vendedor, nombre, objetivo, litros, litros - objetivo,
        CASE WHEN objetivo = 0 THEN 0 ELSE round(100 * litros / objetivo, 2) END
    FROM filas ORDER BY sucursal, orden, nombre $$;

-- Litres per client of the seller and of the branch (by name); an empty one is not filtered.
CREATE FUNCTION rpt_sp_vtasobjetivosxmesclientes(sucursal text, vendedor text, anio integer, mes integer, dia integer)
RETURNS TABLE (id_cliente text, "Nombre" text, "Litros" numeric)
LANGUAGE sql AS $$
    SELECT c.id_cliente, c.nombre, sum(x.litros)
    FROM desempeno_ventas(anio, mes, dia) x JOIN clientes c ON c.id_cliente = x.id_cliente
        JOIN sucursales s ON s.id_sucursal = x.id_sucursal
    WHERE (vendedor = '' OR x.id_vendedor = vendedor) AND (sucursal = '' OR s.nombre = sucursal)
    GROUP BY c.id_cliente, c.nombre ORDER BY 3 DESC, 2 $$;

CREATE FUNCTION rpt_sp_vtasobjetivosxmes_factura(sucursal text, vendedor text, cliente text, anio integer, mes integer,
    dia integer)
RETURNS TABLE ("Fecha" text, "Origen" text, "Relacion" text, "Litros" numeric)
LANGUAGE sql AS $$
    SELECT to_char(x.fecha, 'DD/MM/YYYY'), x.movimiento, x.folio, x.litros
    FROM desempeno_ventas(anio, mes, dia) x JOIN sucursales s ON s.id_sucursal = x.id_sucursal
    WHERE x.id_cliente = cliente AND (vendedor = '' OR x.id_vendedor = vendedor) AND (sucursal = '' OR s.nombre = sucursal)
    ORDER BY x.fecha, x.movimiento $$;

-- The lines of one invoice: Costo is the unit cost; Margen is a fraction of the amount.
CREATE FUNCTION rpt_sp_vtasobjetivosxmes_articulo(sucursal text, vendedor text, cliente text, mov text, anio integer,
    mes integer, dia integer)
RETURNS TABLE ("Articulo" text, "Nombre" text, "UnidadVta" text, "Costo" numeric, "PrecioVenta" numeric,
    "Margen" numeric, "Cantidad" numeric, "Litros" numeric, "Importe" numeric)
LANGUAGE sql AS $$
    SELECT a.id_articulo, a.descripcion, a.unidad, d.costo / nullif(d.cantidad, 0), d.precio,
        CASE WHEN d.importe = 0 THEN 0 ELSE (d.importe - d.costo) / d.importe END, d.cantidad, d.litros, d.importe
    FROM factura_det d JOIN articulos a ON a.id_articulo = d.id_articulo
    WHERE d.movimiento = mov ORDER BY d.renglon $$;

-- Contacts of any of the regions, zones (two-character ids) or branches (names), or of the seller.
CREATE FUNCTION sp_contactosreporte(regiones text[], zonas text[], sucursales text[], vendedor text)
RETURNS TABLE ("Nombre" text, "Correo" text)
LANGUAGE sql AS $$
    SELECT c.nombre, c.correo FROM contactos_reporte c LEFT JOIN sucursales s ON s.id_sucursal = c.id_sucursal
    WHERE c.id_region IN (SELECT left(t, 2) FROM unnest(regiones) t)
       OR c.id_zona IN (SELECT left(t, 2) FROM unnest(zonas) t)
       OR s.nombre = ANY (sucursales) OR (vendedor <> '' AND c.id_vendedor = vendedor)
    ORDER BY c.nombre $$;
