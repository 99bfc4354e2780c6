-- Procedures the foundation tests call through _ConsultasRpBDP and FrmClaseFillRate.
CREATE SCHEMA prueba;
CREATE FUNCTION prueba.eco(entero integer, texto text, fecha timestamp, lista text[])
RETURNS TABLE (entero integer, texto text, fecha timestamp, lista text) LANGUAGE sql AS $$
    SELECT eco.entero + 1, eco.texto || '!', eco.fecha + interval '1 day', array_to_string(eco.lista, ',') $$;
CREATE FUNCTION prueba.falla(entero integer, texto text, fecha timestamp, lista text[]) RETURNS TABLE (x integer)
LANGUAGE plpgsql AS $$ BEGIN RAISE EXCEPTION 'Articulo sin existencias'; END $$;
CREATE FUNCTION prueba.tablas(entero integer, texto text, fecha timestamp, lista text[]) RETURNS SETOF refcursor
LANGUAGE plpgsql AS $$
DECLARE a refcursor := 'a'; b refcursor := 'b';
BEGIN
    OPEN a FOR SELECT tablas.texto AS texto;
    RETURN NEXT a;
    OPEN b FOR SELECT unnest(tablas.lista) AS valor;
    RETURN NEXT b;
END $$;
