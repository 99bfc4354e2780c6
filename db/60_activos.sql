-- Assets: the company's vehicles, read by the vehicle picker (FrmModal_Vehiculo through ConsultasActivos).
CREATE SCHEMA activos;

-- estatus: OPERACION (in operation), TALLER, BAJA. id_largo is the asset's long id.
CREATE TABLE activos.vehiculos (id_vehiculo integer PRIMARY KEY, matricula text NOT NULL DEFAULT '',
    id_sucursal text REFERENCES sucursales, nombre text NOT NULL, marca text NOT NULL DEFAULT '',
    modelo text NOT NULL DEFAULT '', anio integer, estatus text NOT NULL DEFAULT 'OPERACION', id_largo text NOT NULL);

-- The picker reads cells by position: 0 the numeric id, 3 the name, 8 the long id.
-- An empty sucursal or "TODAS" takes every branch; texto matches the plates or the long id; oop leaves only the
-- vehicles in operation.
CREATE FUNCTION activos.sp_consultavehiculosmodal(nombre text, sucursal text, texto text, oop boolean)
RETURNS TABLE ("Id" integer, "Matricula" text, "Sucursal" text, "Vehiculo" text, "Marca" text, "Modelo" text,
    "Anio" integer, "Estatus" text, "IdLargo" text) LANGUAGE sql AS $$
    SELECT v.id_vehiculo, v.matricula, s.nombre, v.nombre, v.marca, v.modelo, v.anio, v.estatus, v.id_largo
    FROM activos.vehiculos v LEFT JOIN sucursales s ON s.id_sucursal = v.id_sucursal
    WHERE v.nombre ILIKE '%' || coalesce(sp_consultavehiculosmodal.nombre, '') || '%'
      AND (coalesce(sp_consultavehiculosmodal.sucursal, '') IN ('', 'TODAS') OR s.nombre = sp_consultavehiculosmodal.sucursal)
      AND (v.matricula ILIKE '%' || coalesce(texto, '') || '%' OR v.id_largo ILIKE '%' || coalesce(texto, '') || '%')
      AND (NOT coalesce(oop, false) OR v.estatus = 'OPERACION')
    ORDER BY v.nombre $$;

-- The company's branches by name, for the picker's branch filter.
CREATE FUNCTION activos.sp_sucursalesempresa(empresa text) RETURNS TABLE ("Sucursal" text) LANGUAGE sql AS $$
    SELECT s.nombre FROM sucursales s WHERE s.id_empresa = empresa AND s.estatus = 'ACTIVO' ORDER BY s.nombre $$;
