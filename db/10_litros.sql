-- Litros por zona / sucursal / vendedor / cliente (frmLitrosXvendedor), the invoice page and the
-- client search dialog (frmSelCliente).

-- Clients whose id or name holds texto (all of them with an empty texto).
CREATE FUNCTION sp_buscarclientes(texto text) RETURNS TABLE ("ID_Cliente" text, "Nombre" text) LANGUAGE sql AS $$
    SELECT id_cliente, nombre FROM clientes
    WHERE texto = '' OR id_cliente ILIKE '%' || texto || '%' OR nombre ILIKE '%' || texto || '%'
    ORDER BY nombre $$;

-- Invoice lines in force of the period and currency, filtered by the lists (an empty list does not
-- filter): segments and channels of the client, zone ids (2 characters) and branch names; id_cliente
-- '' for every client. Margins are fractions of the amount without tax.
CREATE FUNCTION rep_sp_rpt_ventas_diarias_det(segmentos text[], canales text[], zonas text[], sucursales text[], id_cliente text,
    moneda text, fechaini text, fechafin text)
RETURNS TABLE ("Movimiento_Fact" text, "Movimiento_ReFact" text, "TipoDocto" text, "Sucursal" text, "Id_Zona" text, "Zona" text,
    "Fecha_Fact" timestamp, "Fecha_ReFact" timestamp, "ID_Vendedor" text, "Vendedor" text, "Folio" text, "ID_Cliente" text,
    "Cliente" text, "Articulo" text, "ArticuloR" text, "Descripcion" text, "Litros" numeric, "Importe_sin_IVA" numeric,
    "Importe_con_IVA" numeric, "Importe_Costo" numeric, "Margen" numeric, "Importe_CostoC" numeric, "MargenC" numeric,
    "Cantidad" numeric)
LANGUAGE sql AS $$
    SELECT f.movimiento, f.movimiento_refact, f.tipo_docto, s.nombre, s.id_zona, z.zona, f.fecha, coalesce(f.fecha_refact, f.fecha),
        f.id_vendedor, v.nombre, f.folio, f.id_cliente, c.nombre, d.id_articulo, d.id_articulo, a.descripcion, d.litros, d.importe,
        d.importe + d.iva, d.costo, coalesce((d.importe - d.costo) / nullif(d.importe, 0), 0), d.costo_c,
        coalesce((d.importe - d.costo_c) / nullif(d.importe, 0), 0), d.cantidad
    FROM facturas f
    JOIN factura_det d ON d.movimiento = f.movimiento
    JOIN articulos a ON a.id_articulo = d.id_articulo
    JOIN sucursales s ON s.id_sucursal = f.id_sucursal
    LEFT JOIN gob_zonas z ON z.id_zona = s.id_zona
    JOIN vendedores v ON v.id_vendedor = f.id_vendedor
    JOIN clientes c ON c.id_cliente = f.id_cliente
    WHERE f.estatus = 'VIGENTE' AND f.moneda = rep_sp_rpt_ventas_diarias_det.moneda
      AND f.fecha BETWEEN fechaini::timestamp AND fechafin::timestamp
      AND (coalesce(cardinality(segmentos), 0) = 0 OR c.segmento = ANY (segmentos))
      AND (coalesce(cardinality(canales), 0) = 0 OR c.canal = ANY (canales))
      AND (coalesce(cardinality(zonas), 0) = 0 OR s.id_zona = ANY (zonas))
      AND (coalesce(cardinality(rep_sp_rpt_ventas_diarias_det.sucursales), 0) = 0 OR s.nombre = ANY (rep_sp_rpt_ventas_diarias_det.sucursales))
      AND (rep_sp_rpt_ventas_diarias_det.id_cliente = '' OR f.id_cliente = rep_sp_rpt_ventas_diarias_det.id_cliente)
    ORDER BY f.fecha, f.movimiento, d.renglon $$;

-- The printable invoice (CFDI 3.3) of a movement: one row per line with the header and the totals
-- repeated; the fiscal fields this database does not keep come back empty.
CREATE FUNCTION sp_reportecfdi_33_a(movimiento_fact text)
RETURNS TABLE (nombreempresa text, uuid text, fechatimbrado timestamp, sellocfd text, sellosat text, nocertificado text,
    nocertificadosat text, cadenasat text, detalle1 text, telefonoempresa text, detalle2 text, rfcempresa text, lugarexpedicion text,
    regimenfiscal text, usocfdi text, metodopago text, formapago text, noctapago text, moneda text, tcambio numeric,
    observaciones text, tipodocto text, seriefiscal text, folio text, fecha timestamp, movimiento text, id_cliente text, nombre text,
    rfc text, direccion text, entrecalles text, colonia text, ciudad text, edo text, pais text, cp text, tipocredito text,
    plazo integer, fechavence timestamp, concepto text, id_vendedor text, nombrevendedor text, emailvendedor text, articulo text,
    unidadvta text, descripcion text, c_claveprodserv text, c_claveunidad text, cantidad numeric, precioventa numeric,
    descuentoart numeric, impuesto text, ivaart numeric, impuestoart numeric, subtotalart numeric, importeart numeric,
    subtotal numeric, impuestos numeric, impuestosret numeric, descuentos numeric, total numeric, renglones integer, caso text,
    serviciotaller text, mecanico text, "Cfdi_TipoRelacion" text, "c_Moneda" text, cbb text)
LANGUAGE sql AS $$
    SELECT e.nombre, f.uuid, f.fecha, '', '', '', '', '', s.nombre, '', '', '', s.nombre, '', '', '', '', '', f.moneda, 1,
        '', f.tipo_docto, '', f.folio, f.fecha, f.movimiento, c.id_cliente, c.nombre, c.rfc, c.direccion, '', '', '', '', 'MEXICO', '',
        CASE WHEN c.plazo > 0 THEN 'CREDITO' ELSE 'CONTADO' END, c.plazo,
        coalesce(f.vencimiento, f.fecha + c.plazo * interval '1 day'), '', v.id_vendedor, v.nombre, '', d.id_articulo,
        a.unidad, a.descripcion, '', '', d.cantidad, d.precio, 0, 'IVA', round(d.iva * 100 / nullif(d.importe, 0)), d.iva, d.importe,
        d.importe, sum(d.importe) OVER (), sum(d.iva) OVER (), 0, 0, sum(d.importe + d.iva) OVER (), (count(*) OVER ())::integer,
        '', '', '', '', f.moneda, ''
    FROM facturas f
    JOIN factura_det d ON d.movimiento = f.movimiento
    JOIN articulos a ON a.id_articulo = d.id_articulo
    JOIN clientes c ON c.id_cliente = f.id_cliente
    JOIN vendedores v ON v.id_vendedor = f.id_vendedor
    JOIN sucursales s ON s.id_sucursal = f.id_sucursal
    LEFT JOIN empresas e ON e.id_empresa = f.id_empresa
    WHERE f.movimiento = movimiento_fact
    ORDER BY d.renglon $$;
