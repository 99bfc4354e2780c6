-- Filter lists shared by the report screens.
CREATE FUNCTION sp_listaregiones() RETURNS TABLE (id_region text, "Region" text) LANGUAGE sql AS $$
    SELECT id_region, region FROM gob_regiones WHERE estatus = 'ACTIVO' AND id_region <> '00' ORDER BY region $$;

-- regiones holds region list items ("id  Region"); their first two characters are the id.
CREATE FUNCTION sp_zonasxregion(regiones text[]) RETURNS TABLE (id_zona text, zona text) LANGUAGE sql AS $$
    SELECT z.id_zona, z.zona FROM gob_zonas z
    WHERE z.estatus = 'ACTIVO' AND z.id_region IN (SELECT left(r, 2) FROM unnest(regiones) r) ORDER BY z.zona $$;

CREATE FUNCTION sp_sucursalesxzonas(regiones text[], zonas text[]) RETURNS TABLE ("Sucursal" text) LANGUAGE sql AS $$
    SELECT s.nombre FROM sucursales s JOIN gob_zonas z ON z.id_zona = s.id_zona
    WHERE s.estatus = 'ACTIVO' AND CASE WHEN cardinality(zonas) > 0
        THEN s.id_zona IN (SELECT left(v, 2) FROM unnest(zonas) v)
        ELSE z.id_region IN (SELECT left(r, 2) FROM unnest(regiones) r) END
    ORDER BY s.nombre $$;

CREATE FUNCTION sp_segmentoscanales(tipo text) RETURNS TABLE (valor text) LANGUAGE sql AS $$
    SELECT DISTINCT CASE WHEN tipo = 'CANAL' THEN canal ELSE segmento END AS valor FROM clientes
    WHERE CASE WHEN tipo = 'CANAL' THEN canal ELSE segmento END <> '' ORDER BY 1 $$;

CREATE FUNCTION sp_empresas() RETURNS TABLE (id_empresa text, nombre text) LANGUAGE sql AS $$
    SELECT id_empresa, nombre FROM empresas ORDER BY id_empresa $$;

CREATE FUNCTION sp_vendedores() RETURNS TABLE ("ID_Vendedor" text, "Vendedor" text) LANGUAGE sql AS $$
    SELECT id_vendedor, nombre FROM vendedores WHERE estatus = 'ACTIVO' ORDER BY nombre $$;

CREATE FUNCTION rpt_sp_traervendedoresxsucursales(sucursales text[], zona text) RETURNS TABLE ("ID_Vendedor" text, "Vendedor" text)
LANGUAGE sql AS $$
    SELECT v.id_vendedor, v.nombre FROM vendedores v JOIN sucursales s ON s.id_sucursal = v.id_sucursal
    WHERE v.estatus = 'ACTIVO' AND s.nombre = ANY (sucursales) AND (zona = '' OR s.id_zona = left(zona, 2))
    ORDER BY v.nombre $$;
