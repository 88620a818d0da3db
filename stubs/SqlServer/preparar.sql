-- PostgreSQL objects of the SQL Server stand-in (run at every start): T-SQL functions and operators,
-- the module catalog (procedures and functions as T-SQL text), and the catalog views the program reads.
-- Each SQL Server database is a schema; views show the objects of current_schema().
CREATE EXTENSION IF NOT EXISTS citext;
CREATE SCHEMA IF NOT EXISTS tsql;
CREATE SCHEMA IF NOT EXISTS sys;
CREATE SCHEMA IF NOT EXISTS master;
CREATE TABLE IF NOT EXISTS tsql.modulos (id serial PRIMARY KEY, esquema text NOT NULL, nombre citext NOT NULL,
    tipo text NOT NULL, texto text NOT NULL, UNIQUE (esquema, nombre));
CREATE TABLE IF NOT EXISTS tsql.propiedades (esquema text, tabla citext, columna citext, nombre citext, valor citext);

-- '+' on text is concatenation, also with a number on one side
CREATE OR REPLACE FUNCTION tsql.concatenar(text, text) RETURNS text LANGUAGE sql IMMUTABLE AS 'SELECT $1 || $2';
CREATE OR REPLACE FUNCTION tsql.concatenar(text, numeric) RETURNS text LANGUAGE sql IMMUTABLE AS 'SELECT $1 || $2::text';
CREATE OR REPLACE FUNCTION tsql.concatenar(numeric, text) RETURNS text LANGUAGE sql IMMUTABLE AS 'SELECT $1::text || $2';
DO $$ BEGIN
    CREATE OPERATOR tsql.+ (LEFTARG = text, RIGHTARG = text, FUNCTION = tsql.concatenar);
    CREATE OPERATOR tsql.+ (LEFTARG = text, RIGHTARG = numeric, FUNCTION = tsql.concatenar);
    CREATE OPERATOR tsql.+ (LEFTARG = numeric, RIGHTARG = text, FUNCTION = tsql.concatenar);
EXCEPTION WHEN duplicate_function THEN NULL; END $$;

-- '' or ' ' compared with a number or a date: 0 or 1900-01-01, as SQL Server converts them
DO $$ BEGIN
    CREATE TYPE tsql.blanco AS ENUM ('');
    CREATE FUNCTION tsql.blanco_int(tsql.blanco) RETURNS integer LANGUAGE sql IMMUTABLE AS 'SELECT 0';
    CREATE FUNCTION tsql.blanco_num(tsql.blanco) RETURNS numeric LANGUAGE sql IMMUTABLE AS 'SELECT 0::numeric';
    CREATE FUNCTION tsql.blanco_dbl(tsql.blanco) RETURNS double precision LANGUAGE sql IMMUTABLE AS 'SELECT 0::float8';
    CREATE FUNCTION tsql.blanco_txt(tsql.blanco) RETURNS text LANGUAGE sql IMMUTABLE AS 'SELECT ''''::text';
    CREATE FUNCTION tsql.blanco_ts(tsql.blanco) RETURNS timestamp LANGUAGE sql IMMUTABLE AS 'SELECT ''1900-01-01''::timestamp';
    CREATE CAST (tsql.blanco AS integer) WITH FUNCTION tsql.blanco_int(tsql.blanco) AS IMPLICIT;
    CREATE CAST (tsql.blanco AS numeric) WITH FUNCTION tsql.blanco_num(tsql.blanco) AS IMPLICIT;
    CREATE CAST (tsql.blanco AS double precision) WITH FUNCTION tsql.blanco_dbl(tsql.blanco) AS IMPLICIT;
    CREATE CAST (tsql.blanco AS text) WITH FUNCTION tsql.blanco_txt(tsql.blanco) AS IMPLICIT;
    CREATE CAST (tsql.blanco AS timestamp) WITH FUNCTION tsql.blanco_ts(tsql.blanco) AS IMPLICIT;
EXCEPTION WHEN duplicate_object THEN NULL; END $$;

-- ISNULL(x, '') takes the type of x, as SQL Server does: the blank is 0 for a number, 1900-01-01 for a date
CREATE OR REPLACE FUNCTION tsql.isnull(anyelement, text) RETURNS anyelement LANGUAGE plpgsql IMMUTABLE AS $$
BEGIN
    IF $1 IS NOT NULL OR $2 IS NULL THEN RETURN $1; END IF;
    CASE WHEN trim($2) <> '' THEN $0 := $2;
        WHEN (SELECT typcategory FROM pg_type WHERE oid = pg_typeof($1)) = 'N' THEN $0 := 0;
        WHEN (SELECT typcategory FROM pg_type WHERE oid = pg_typeof($1)) = 'D' THEN $0 := '1900-01-01'::timestamp;
        ELSE $0 := $2;
    END CASE;
    RETURN $0;
END $$;
CREATE OR REPLACE FUNCTION tsql.isnull(citext, text) RETURNS citext LANGUAGE sql IMMUTABLE AS 'SELECT coalesce($1, $2)';
CREATE OR REPLACE FUNCTION tsql.isnull(text, text) RETURNS text LANGUAGE sql IMMUTABLE AS 'SELECT coalesce($1, $2)';

-- a number compared with a text column (SQL Server converts): integer to citext without a cast
DO $$ BEGIN
    CREATE CAST (integer AS citext) WITH INOUT AS IMPLICIT;
    CREATE CAST (bigint AS citext) WITH INOUT AS IMPLICIT;
EXCEPTION WHEN duplicate_object THEN NULL; END $$;

CREATE OR REPLACE FUNCTION tsql.getdate() RETURNS timestamp LANGUAGE sql AS 'SELECT localtimestamp(3)::timestamp';
CREATE OR REPLACE FUNCTION tsql.newid() RETURNS uuid LANGUAGE sql AS 'SELECT gen_random_uuid()';
CREATE OR REPLACE FUNCTION tsql.len(text) RETURNS integer LANGUAGE sql IMMUTABLE AS 'SELECT length(rtrim($1))';
CREATE OR REPLACE FUNCTION tsql.len(anyelement) RETURNS integer LANGUAGE sql IMMUTABLE AS 'SELECT length(rtrim($1::text))';
CREATE OR REPLACE FUNCTION tsql.replicate(anyelement, integer) RETURNS text LANGUAGE sql IMMUTABLE AS 'SELECT repeat($1::text, $2)';
CREATE OR REPLACE FUNCTION tsql.replicate(text, integer) RETURNS text LANGUAGE sql IMMUTABLE AS 'SELECT repeat($1, $2)';
CREATE OR REPLACE FUNCTION tsql.space(integer) RETURNS text LANGUAGE sql IMMUTABLE AS 'SELECT repeat('' '', $1)';
CREATE OR REPLACE FUNCTION tsql.charindex(text, text, integer DEFAULT 1) RETURNS integer LANGUAGE sql IMMUTABLE AS
    'SELECT CASE WHEN strpos(lower(substr($2, $3)), lower($1)) = 0 THEN 0 ELSE strpos(lower(substr($2, $3)), lower($1)) + $3 - 1 END';
CREATE OR REPLACE FUNCTION tsql.isnumeric(text) RETURNS integer LANGUAGE sql IMMUTABLE AS
    'SELECT CASE WHEN $1 ~ ''^\s*[-+]?(\d+\.?\d*|\.\d+)([eE][-+]?\d+)?\s*$'' THEN 1 ELSE 0 END';
CREATE OR REPLACE FUNCTION tsql.round(double precision, integer) RETURNS double precision LANGUAGE sql IMMUTABLE AS
    'SELECT round($1::numeric, $2)::double precision';
CREATE OR REPLACE FUNCTION tsql.scope_identity() RETURNS numeric LANGUAGE plpgsql AS
    'BEGIN RETURN lastval(); EXCEPTION WHEN others THEN RETURN NULL; END';

-- dates: parts come as text ('day', 'month', ...); DATENAME in Spanish, weekdays from Monday (DATEFIRST 1)
CREATE OR REPLACE FUNCTION tsql.year(timestamp) RETURNS integer LANGUAGE sql IMMUTABLE AS 'SELECT extract(year FROM $1)::int';
CREATE OR REPLACE FUNCTION tsql.month(timestamp) RETURNS integer LANGUAGE sql IMMUTABLE AS 'SELECT extract(month FROM $1)::int';
CREATE OR REPLACE FUNCTION tsql.day(timestamp) RETURNS integer LANGUAGE sql IMMUTABLE AS 'SELECT extract(day FROM $1)::int';
CREATE OR REPLACE FUNCTION tsql.datepart(text, timestamp) RETURNS integer LANGUAGE sql IMMUTABLE AS
    'SELECT (CASE $1 WHEN ''dow'' THEN extract(isodow FROM $2) WHEN ''millisecond'' THEN extract(milliseconds FROM $2)::int % 1000
     ELSE date_part($1, $2) END)::int';
CREATE OR REPLACE FUNCTION tsql.datename(text, timestamp) RETURNS text LANGUAGE sql IMMUTABLE AS
    'SELECT CASE $1 WHEN ''dow'' THEN (ARRAY[''Lunes'',''Martes'',''Miércoles'',''Jueves'',''Viernes'',''Sábado'',''Domingo''])[extract(isodow FROM $2)]
     WHEN ''month'' THEN (ARRAY[''Enero'',''Febrero'',''Marzo'',''Abril'',''Mayo'',''Junio'',''Julio'',''Agosto'',''Septiembre'',''Octubre'',''Noviembre'',''Diciembre''])[extract(month FROM $2)]
     ELSE tsql.datepart($1, $2)::text END';
CREATE OR REPLACE FUNCTION tsql.dateadd(text, double precision, timestamp) RETURNS timestamp LANGUAGE sql IMMUTABLE AS
    'SELECT $3 + trunc($2) * CASE $1 WHEN ''year'' THEN interval ''1 year'' WHEN ''quarter'' THEN interval ''3 months''
     WHEN ''month'' THEN interval ''1 month'' WHEN ''week'' THEN interval ''7 days'' WHEN ''hour'' THEN interval ''1 hour''
     WHEN ''minute'' THEN interval ''1 minute'' WHEN ''second'' THEN interval ''1 second'' WHEN ''millisecond'' THEN interval ''1 millisecond''
     ELSE interval ''1 day'' END';
CREATE OR REPLACE FUNCTION tsql.datediff(text, timestamp, timestamp) RETURNS integer LANGUAGE sql IMMUTABLE AS
    'SELECT (CASE $1 WHEN ''year'' THEN extract(year FROM $3) - extract(year FROM $2)
     WHEN ''quarter'' THEN extract(year FROM $3) * 4 + extract(quarter FROM $3) - extract(year FROM $2) * 4 - extract(quarter FROM $2)
     WHEN ''month'' THEN extract(year FROM $3) * 12 + extract(month FROM $3) - extract(year FROM $2) * 12 - extract(month FROM $2)
     WHEN ''week'' THEN (date_trunc(''week'', $3 + interval ''1 day'')::date - date_trunc(''week'', $2 + interval ''1 day'')::date) / 7
     WHEN ''hour'' THEN extract(epoch FROM date_trunc(''hour'', $3) - date_trunc(''hour'', $2)) / 3600
     WHEN ''minute'' THEN extract(epoch FROM date_trunc(''minute'', $3) - date_trunc(''minute'', $2)) / 60
     WHEN ''second'' THEN extract(epoch FROM date_trunc(''second'', $3) - date_trunc(''second'', $2))
     WHEN ''millisecond'' THEN extract(epoch FROM $3 - $2) * 1000
     ELSE $3::date - $2::date END)::int';
-- the same with dates written as text (dd/mm/yyyy, read with DateStyle DMY)
CREATE OR REPLACE FUNCTION tsql.year(text) RETURNS integer LANGUAGE sql STABLE AS 'SELECT tsql.year($1::timestamp)';
CREATE OR REPLACE FUNCTION tsql.month(text) RETURNS integer LANGUAGE sql STABLE AS 'SELECT tsql.month($1::timestamp)';
CREATE OR REPLACE FUNCTION tsql.day(text) RETURNS integer LANGUAGE sql STABLE AS 'SELECT tsql.day($1::timestamp)';
CREATE OR REPLACE FUNCTION tsql.datepart(text, text) RETURNS integer LANGUAGE sql STABLE AS 'SELECT tsql.datepart($1, $2::timestamp)';
CREATE OR REPLACE FUNCTION tsql.datename(text, text) RETURNS text LANGUAGE sql STABLE AS 'SELECT tsql.datename($1, $2::timestamp)';
CREATE OR REPLACE FUNCTION tsql.dateadd(text, double precision, text) RETURNS timestamp LANGUAGE sql STABLE AS 'SELECT tsql.dateadd($1, $2, $3::timestamp)';
CREATE OR REPLACE FUNCTION tsql.datediff(text, text, text) RETURNS integer LANGUAGE sql STABLE AS 'SELECT tsql.datediff($1, $2::timestamp, $3::timestamp)';
-- CONVERT(varchar, x, style)
CREATE OR REPLACE FUNCTION tsql.conv_txt(timestamp, integer) RETURNS text LANGUAGE sql IMMUTABLE AS
    'SELECT to_char($1, CASE $2 WHEN 103 THEN ''DD/MM/YYYY'' WHEN 3 THEN ''DD/MM/YY'' WHEN 104 THEN ''DD.MM.YYYY'' WHEN 4 THEN ''DD.MM.YY''
     WHEN 105 THEN ''DD-MM-YYYY'' WHEN 5 THEN ''DD-MM-YY'' WHEN 101 THEN ''MM/DD/YYYY'' WHEN 1 THEN ''MM/DD/YY'' WHEN 108 THEN ''HH24:MI:SS''
     WHEN 8 THEN ''HH24:MI:SS'' WHEN 112 THEN ''YYYYMMDD'' WHEN 12 THEN ''YYMMDD'' WHEN 23 THEN ''YYYY-MM-DD'' WHEN 111 THEN ''YYYY/MM/DD''
     WHEN 114 THEN ''HH24:MI:SS:MS'' WHEN 120 THEN ''YYYY-MM-DD HH24:MI:SS'' WHEN 20 THEN ''YYYY-MM-DD HH24:MI:SS''
     WHEN 126 THEN ''YYYY-MM-DD"T"HH24:MI:SS.MS'' ELSE ''YYYY-MM-DD HH24:MI:SS.MS'' END)';
CREATE OR REPLACE FUNCTION tsql.conv_txt(text, integer) RETURNS text LANGUAGE sql IMMUTABLE AS 'SELECT $1';
CREATE OR REPLACE FUNCTION tsql.conv_txt(double precision, integer) RETURNS text LANGUAGE sql IMMUTABLE AS 'SELECT $1::text';

-- catalog: tables keep their written name in a comment, columns 'Name|xusertype|prec|scale|length'
CREATE OR REPLACE VIEW tsql.sysobjects AS
    SELECT coalesce(nullif(obj_description(c.oid, 'pg_class'), ''), c.relname)::citext AS name, c.oid::int AS id,
        (CASE c.relkind WHEN 'v' THEN 'V' ELSE 'U' END)::citext AS xtype, (CASE c.relkind WHEN 'v' THEN 'V' ELSE 'U' END)::citext AS type,
        1 AS uid, 0 AS parent_obj, 0 AS status, localtimestamp(3)::timestamp AS crdate
    FROM pg_class c JOIN pg_namespace n ON n.oid = c.relnamespace
    WHERE n.nspname = current_schema() AND c.relkind IN ('r', 'v', 'p')
    UNION ALL
    SELECT m.nombre, 1000000000 + m.id, m.tipo::citext, m.tipo::citext, 1, 0, 0, localtimestamp(3)::timestamp
    FROM tsql.modulos m WHERE m.esquema = current_schema();
CREATE OR REPLACE VIEW tsql.syscolumns AS
    SELECT coalesce(nullif(split_part(x.d, '|', 1), ''), x.attname)::citext AS name, x.attrelid::int AS id,
        x.attnum::int AS colid, x.attnum::int AS colorder, x.tipo AS xtype, x.tipo AS xusertype,
        coalesce(nullif(split_part(x.d, '|', 3), '')::int, CASE x.tipo WHEN 56 THEN 10 WHEN 127 THEN 19 WHEN 104 THEN 1
            WHEN 62 THEN 53 WHEN 61 THEN 23 WHEN 108 THEN 38 ELSE -1 END) AS prec,
        coalesce(nullif(split_part(x.d, '|', 4), '')::int, 0) AS scale,
        coalesce(nullif(split_part(x.d, '|', 5), '')::int, -1) AS length, (NOT x.attnotnull)::int AS isnullable
    FROM (SELECT a.*, col_description(a.attrelid, a.attnum) AS d,
            coalesce(nullif(split_part(col_description(a.attrelid, a.attnum), '|', 2), '')::int,
                CASE a.atttypid WHEN 23 THEN 56 WHEN 20 THEN 127 WHEN 21 THEN 104 WHEN 16 THEN 104 WHEN 1700 THEN 108
                WHEN 701 THEN 62 WHEN 700 THEN 59 WHEN 1114 THEN 61 WHEN 1082 THEN 40 WHEN 17 THEN 165 ELSE 231 END) AS tipo
          FROM pg_attribute a JOIN pg_class c ON c.oid = a.attrelid JOIN pg_namespace n ON n.oid = c.relnamespace
          WHERE n.nspname = current_schema() AND c.relkind IN ('r', 'v') AND a.attnum > 0 AND NOT a.attisdropped) x;
CREATE OR REPLACE VIEW tsql.syscomments AS
    SELECT 1000000000 + m.id AS id, 1 AS number, 1 AS colid, m.texto AS text
    FROM tsql.modulos m WHERE m.esquema = current_schema();
CREATE OR REPLACE VIEW sys.objects AS
    SELECT name, id AS object_id, 1 AS schema_id, xtype AS type, crdate AS create_date FROM tsql.sysobjects;
CREATE OR REPLACE VIEW sys.tables AS SELECT * FROM sys.objects WHERE type = 'U';
CREATE OR REPLACE VIEW sys.procedures AS SELECT * FROM sys.objects WHERE type = 'P';
CREATE OR REPLACE VIEW sys.columns AS
    SELECT id AS object_id, name, colid AS column_id, xusertype AS user_type_id, isnullable AS is_nullable FROM tsql.syscolumns;
CREATE OR REPLACE VIEW sys.extended_properties AS
    SELECT 1 AS class, o.id AS major_id, coalesce(c.colid, 0) AS minor_id, p.nombre AS name, p.valor AS value
    FROM tsql.propiedades p JOIN tsql.sysobjects o ON o.name = p.tabla
    LEFT JOIN tsql.syscolumns c ON c.id = o.id AND c.name = p.columna
    WHERE p.esquema = current_schema();
CREATE OR REPLACE FUNCTION tsql.fn_listextendedproperty(text, text, text, text, text, text, text)
    RETURNS TABLE (objtype citext, objname citext, name citext, value citext) LANGUAGE sql STABLE AS
    'SELECT (CASE WHEN $6 IS NULL THEN ''TABLE'' ELSE ''COLUMN'' END)::citext, coalesce(p.columna, p.tabla), p.nombre, p.valor
     FROM tsql.propiedades p WHERE p.esquema = current_schema() AND ($1 IS NULL OR p.nombre = $1::citext)
     AND ($5 IS NULL OR p.tabla = $5::citext)
     AND CASE WHEN $6 IS NULL THEN p.columna IS NULL ELSE p.columna IS NOT NULL AND ($7 IS NULL OR p.columna = $7::citext) END';
CREATE OR REPLACE FUNCTION tsql.object_id(text, text DEFAULT NULL) RETURNS integer LANGUAGE sql STABLE AS
    'SELECT CASE WHEN n LIKE ''#%'' THEN to_regclass(quote_ident(lower(n)))::oid::int
     ELSE (SELECT id FROM tsql.sysobjects WHERE name = n::citext LIMIT 1) END
     FROM (SELECT regexp_replace(replace(replace($1, ''['', ''''), '']'', ''''), ''^.*\.'', '''') AS n) x';
-- after explicit values went into an IDENTITY column (SET IDENTITY_INSERT ... OFF, end of a script)
CREATE OR REPLACE FUNCTION tsql.resincronizar(t regclass) RETURNS void LANGUAGE plpgsql AS $$
DECLARE c text; m bigint;
BEGIN
    FOR c IN SELECT attname FROM pg_attribute WHERE attrelid = t AND attidentity <> '' LOOP
        EXECUTE format('SELECT max(%I) FROM %s', c, t) INTO m;
        IF m IS NOT NULL THEN PERFORM setval(pg_get_serial_sequence(t::text, c), m); END IF;
    END LOOP;
END $$;
-- bit columns (smallint here) keep 0 or 1: any other number becomes 1, as in SQL Server (CInt(True) is -1)
CREATE OR REPLACE FUNCTION tsql.bits() RETURNS trigger LANGUAGE plpgsql AS $$
DECLARE c text; r jsonb := '{}';
BEGIN
    FOREACH c IN ARRAY TG_ARGV LOOP
        IF (to_jsonb(NEW) ->> c)::int NOT IN (0, 1) THEN r := r || jsonb_build_object(c, 1); END IF;
    END LOOP;
    IF r <> '{}' THEN NEW := jsonb_populate_record(NEW, r); END IF;
    RETURN NEW;
END $$;
CREATE OR REPLACE FUNCTION tsql.poner_bits(t regclass) RETURNS void LANGUAGE plpgsql AS $$
DECLARE cols text;
BEGIN
    SELECT string_agg(quote_literal(attname), ', ') INTO cols FROM pg_attribute
    WHERE attrelid = t AND atttypid = 21 AND attnum > 0 AND NOT attisdropped;
    IF cols IS NOT NULL THEN
        EXECUTE format('CREATE OR REPLACE TRIGGER tsql_bits BEFORE INSERT OR UPDATE ON %s FOR EACH ROW EXECUTE FUNCTION tsql.bits(%s)', t, cols);
    END IF;
END $$;
