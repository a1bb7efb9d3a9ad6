' Stand-in for SQL Server: the functions, operators and catalog views that T-SQL needs, created once in PostgreSQL.
Imports Npgsql

Friend Module Compat
    Private Const Version As Integer = 7

    ''' <summary>
    ''' DATALENGTH of an nvarchar value counts two bytes a character in SQL Server, but t_datalength
    ''' here counts UTF-8 bytes, so 'abc' gives 3 where SQL Server gives 6 for N'abc'.
    ''' </summary>
    Private Const Script As String = "
CREATE SCHEMA IF NOT EXISTS tsql;
CREATE SCHEMA IF NOT EXISTS master;
DROP FUNCTION IF EXISTS tsql.t_isnull(text, numeric);
CREATE TABLE IF NOT EXISTS tsql.names (sch text NOT NULL, tbl text NOT NULL, col text NOT NULL, name text, ttype text, PRIMARY KEY (sch, tbl, col));
CREATE TABLE IF NOT EXISTS tsql.procs (id serial, sch text NOT NULL, name text NOT NULL, params text, body text, created timestamp DEFAULT now(), PRIMARY KEY (sch, name));
INSERT INTO tsql.names VALUES ('master', '', '', 'master', NULL) ON CONFLICT DO NOTHING;
-- bit columns are boolean; 1 and 0 are stored into them as SQL Server does
UPDATE pg_cast SET castcontext = 'a' WHERE castsource = 'integer'::regtype AND casttarget = 'boolean'::regtype;

CREATE OR REPLACE FUNCTION tsql.getdate() RETURNS timestamp LANGUAGE sql VOLATILE AS $$ SELECT date_trunc('milliseconds', clock_timestamp()::timestamp) $$;
CREATE OR REPLACE FUNCTION tsql.t_isnull(anycompatible, anycompatible) RETURNS anycompatible LANGUAGE sql IMMUTABLE AS $$ SELECT coalesce($1, $2) $$;
CREATE OR REPLACE FUNCTION tsql.t_isnull(boolean, integer) RETURNS boolean LANGUAGE sql IMMUTABLE AS $$ SELECT coalesce($1, $2 <> 0) $$;
CREATE OR REPLACE FUNCTION tsql.t_isnull(timestamp, integer) RETURNS timestamp LANGUAGE sql IMMUTABLE AS $$ SELECT coalesce($1, timestamp '1900-01-01' + $2 * interval '1 day') $$;
CREATE OR REPLACE FUNCTION tsql.t_len(anynonarray) RETURNS integer LANGUAGE sql IMMUTABLE AS $$ SELECT length(rtrim($1::text)) $$;
CREATE OR REPLACE FUNCTION tsql.t_datalength(text) RETURNS integer LANGUAGE sql IMMUTABLE AS $$ SELECT octet_length($1) $$;
CREATE OR REPLACE FUNCTION tsql.t_datalength(bytea) RETURNS integer LANGUAGE sql IMMUTABLE AS $$ SELECT octet_length($1) $$;
CREATE OR REPLACE FUNCTION tsql.t_ltrim(anynonarray) RETURNS text LANGUAGE sql IMMUTABLE AS $$ SELECT ltrim($1::text) $$;
CREATE OR REPLACE FUNCTION tsql.t_rtrim(anynonarray) RETURNS text LANGUAGE sql IMMUTABLE AS $$ SELECT rtrim($1::text) $$;
CREATE OR REPLACE FUNCTION tsql.t_left(anynonarray, bigint) RETURNS text LANGUAGE sql IMMUTABLE AS $$ SELECT left($1::text, $2::int) $$;
CREATE OR REPLACE FUNCTION tsql.t_right(anynonarray, bigint) RETURNS text LANGUAGE sql IMMUTABLE AS $$ SELECT right($1::text, $2::int) $$;
CREATE OR REPLACE FUNCTION tsql.t_substring(anynonarray, bigint, bigint) RETURNS text LANGUAGE sql IMMUTABLE AS $$ SELECT substring($1::text, $2::int, $3::int) $$;
CREATE OR REPLACE FUNCTION tsql.t_charindex(text, text, bigint DEFAULT 1) RETURNS integer LANGUAGE sql IMMUTABLE AS $$
  SELECT CASE WHEN $3 <= 1 THEN strpos(lower($2), lower($1))
    ELSE (SELECT CASE WHEN p = 0 THEN 0 ELSE p + $3::int - 1 END FROM (SELECT strpos(lower(substr($2, $3::int)), lower($1)) AS p) s) END $$;
CREATE OR REPLACE FUNCTION tsql.t_replace(anynonarray, text, text) RETURNS text LANGUAGE sql IMMUTABLE AS $$ SELECT replace($1::text, $2, $3) $$;
CREATE OR REPLACE FUNCTION tsql.t_str(double precision, integer DEFAULT 10, integer DEFAULT 0) RETURNS text LANGUAGE sql IMMUTABLE AS $$
  SELECT CASE WHEN length(s) > $2 THEN repeat('*', $2) ELSE lpad(s, $2) END
  FROM (SELECT round($1::numeric, greatest(least($3, 16), 0))::text AS s) x $$;
CREATE OR REPLACE FUNCTION tsql.t_round(numeric, integer, integer DEFAULT 0) RETURNS numeric LANGUAGE sql IMMUTABLE AS $$ SELECT CASE WHEN $3 <> 0 THEN trunc($1, $2) ELSE round($1, $2) END $$;
CREATE OR REPLACE FUNCTION tsql.t_round(double precision, integer, integer DEFAULT 0) RETURNS double precision LANGUAGE sql IMMUTABLE AS $$ SELECT (CASE WHEN $3 <> 0 THEN trunc($1::numeric, $2) ELSE round($1::numeric, $2) END)::float8 $$;
CREATE OR REPLACE FUNCTION tsql.t_round(integer, integer, integer DEFAULT 0) RETURNS integer LANGUAGE sql IMMUTABLE AS $$ SELECT (CASE WHEN $3 <> 0 THEN trunc($1::numeric, $2) ELSE round($1::numeric, $2) END)::int $$;
CREATE OR REPLACE FUNCTION tsql.t_round(bigint, integer, integer DEFAULT 0) RETURNS bigint LANGUAGE sql IMMUTABLE AS $$ SELECT (CASE WHEN $3 <> 0 THEN trunc($1::numeric, $2) ELSE round($1::numeric, $2) END)::bigint $$;
CREATE OR REPLACE FUNCTION tsql.t_dateadd(text, numeric, timestamp) RETURNS timestamp LANGUAGE sql IMMUTABLE AS $$
  SELECT CASE $1
    WHEN 'year' THEN $3 + make_interval(years => trunc($2)::int)
    WHEN 'quarter' THEN $3 + make_interval(months => 3 * trunc($2)::int)
    WHEN 'month' THEN $3 + make_interval(months => trunc($2)::int)
    WHEN 'week' THEN $3 + trunc($2) * interval '7 days'
    WHEN 'hour' THEN $3 + trunc($2) * interval '1 hour'
    WHEN 'minute' THEN $3 + trunc($2) * interval '1 minute'
    WHEN 'second' THEN $3 + trunc($2) * interval '1 second'
    WHEN 'millisecond' THEN $3 + trunc($2) * interval '1 millisecond'
    ELSE $3 + trunc($2) * interval '1 day' END $$;
CREATE OR REPLACE FUNCTION tsql.t_datediff(text, timestamp, timestamp) RETURNS integer LANGUAGE sql IMMUTABLE AS $$
  SELECT CASE $1
    WHEN 'year' THEN (extract(year FROM $3) - extract(year FROM $2))::int
    WHEN 'quarter' THEN ((extract(year FROM $3) * 4 + extract(quarter FROM $3)) - (extract(year FROM $2) * 4 + extract(quarter FROM $2)))::int
    WHEN 'month' THEN ((extract(year FROM $3) * 12 + extract(month FROM $3)) - (extract(year FROM $2) * 12 + extract(month FROM $2)))::int
    WHEN 'week' THEN (floor(($3::date - date '1900-01-07') / 7.0) - floor(($2::date - date '1900-01-07') / 7.0))::int
    WHEN 'hour' THEN ((extract(epoch FROM date_trunc('hour', $3)) - extract(epoch FROM date_trunc('hour', $2))) / 3600)::int
    WHEN 'minute' THEN ((extract(epoch FROM date_trunc('minute', $3)) - extract(epoch FROM date_trunc('minute', $2))) / 60)::int
    WHEN 'second' THEN (extract(epoch FROM date_trunc('second', $3)) - extract(epoch FROM date_trunc('second', $2)))::int
    WHEN 'millisecond' THEN ((extract(epoch FROM $3) - extract(epoch FROM $2)) * 1000)::int
    ELSE $3::date - $2::date END $$;
CREATE OR REPLACE FUNCTION tsql.t_datepart(text, timestamp) RETURNS integer LANGUAGE sql IMMUTABLE AS $$
  SELECT CASE $1
    WHEN 'weekday' THEN extract(dow FROM $2)::int + 1
    WHEN 'dayofyear' THEN extract(doy FROM $2)::int
    WHEN 'week' THEN (extract(doy FROM $2)::int + extract(dow FROM date_trunc('year', $2))::int - 1) / 7 + 1
    WHEN 'millisecond' THEN extract(milliseconds FROM $2)::int % 1000
    WHEN 'second' THEN floor(extract(second FROM $2))::int
    ELSE date_part($1, $2)::int END $$;
CREATE OR REPLACE FUNCTION tsql.t_convert_style(v anynonarray, style integer) RETURNS text LANGUAGE plpgsql IMMUTABLE AS $$
DECLARE f text;
BEGIN
  IF v IS NULL THEN RETURN NULL; END IF;
  IF pg_typeof(v) IN ('timestamp without time zone'::regtype, 'date'::regtype, 'timestamp with time zone'::regtype) THEN
    f := CASE style WHEN 101 THEN 'MM/DD/YYYY' WHEN 102 THEN 'YYYY.MM.DD' WHEN 103 THEN 'DD/MM/YYYY' WHEN 104 THEN 'DD.MM.YYYY'
      WHEN 105 THEN 'DD-MM-YYYY' WHEN 108 THEN 'HH24:MI:SS' WHEN 8 THEN 'HH24:MI:SS' WHEN 110 THEN 'MM-DD-YYYY' WHEN 111 THEN 'YYYY/MM/DD'
      WHEN 112 THEN 'YYYYMMDD' WHEN 14 THEN 'HH24:MI:SS:MS' WHEN 114 THEN 'HH24:MI:SS:MS' WHEN 20 THEN 'YYYY-MM-DD HH24:MI:SS'
      WHEN 120 THEN 'YYYY-MM-DD HH24:MI:SS' WHEN 121 THEN 'YYYY-MM-DD HH24:MI:SS.MS' WHEN 23 THEN 'YYYY-MM-DD'
      WHEN 126 THEN 'YYYY-MM-DD""T""HH24:MI:SS.MS' END;
    IF f IS NOT NULL THEN RETURN to_char(v::timestamp, f); END IF;
  ELSIF pg_typeof(v) = 'bytea'::regtype THEN
    RETURN CASE WHEN style = 1 THEN '0x' ELSE '' END || upper(encode(v::bytea, 'hex'));
  END IF;
  RETURN v::text;
END $$;
CREATE OR REPLACE FUNCTION tsql.t_hashbytes(text, text) RETURNS bytea LANGUAGE sql IMMUTABLE AS $$
  SELECT CASE upper($1) WHEN 'MD5' THEN decode(md5(convert_to($2, 'UTF8')), 'hex') WHEN 'SHA2_512' THEN sha512(convert_to($2, 'UTF8'))
    ELSE sha256(convert_to($2, 'UTF8')) END $$;
CREATE OR REPLACE FUNCTION tsql.t_serverproperty(text) RETURNS text LANGUAGE sql IMMUTABLE AS $$
  SELECT CASE lower($1) WHEN 'productversion' THEN '11.0.7001.0' WHEN 'productlevel' THEN 'SP4' WHEN 'edition' THEN 'Express Edition (64-bit)'
    WHEN 'engineedition' THEN '4' WHEN 'collation' THEN 'Persian_100_CI_AI' WHEN 'servername' THEN 'localhost' WHEN 'machinename' THEN 'localhost' END $$;
CREATE OR REPLACE FUNCTION tsql.t_isnumeric(anynonarray) RETURNS integer LANGUAGE sql IMMUTABLE AS $$
  SELECT CASE WHEN $1::text ~ '^\s*[-+]?(\d+\.?\d*|\.\d+)([eE][-+]?\d+)?\s*$' THEN 1 ELSE 0 END $$;
CREATE OR REPLACE FUNCTION tsql.t_quotename(text) RETURNS text LANGUAGE sql IMMUTABLE AS $$ SELECT '[' || replace($1, ']', ']]') || ']' $$;
CREATE OR REPLACE FUNCTION tsql.t_space(bigint) RETURNS text LANGUAGE sql IMMUTABLE AS $$ SELECT repeat(' ', $1::int) $$;
CREATE OR REPLACE FUNCTION tsql.t_replicate(anynonarray, bigint) RETURNS text LANGUAGE sql IMMUTABLE AS $$ SELECT repeat($1::text, $2::int) $$;
CREATE OR REPLACE FUNCTION tsql.t_stuff(text, bigint, bigint, text) RETURNS text LANGUAGE sql IMMUTABLE AS $$ SELECT overlay($1 placing coalesce($4, '') from $2::int for $3::int) $$;
CREATE OR REPLACE FUNCTION tsql.t_db_id(text) RETURNS integer LANGUAGE sql STABLE AS $$
  SELECT CASE WHEN lower($1) = 'tempdb' THEN 2 ELSE (SELECT oid::int FROM pg_namespace WHERE nspname = lower($1)) END $$;
CREATE OR REPLACE FUNCTION tsql.scope_identity() RETURNS numeric LANGUAGE plpgsql VOLATILE AS $$
BEGIN RETURN lastval(); EXCEPTION WHEN object_not_in_prerequisite_state THEN RETURN NULL; END $$;

-- geography: a column keeps the WKT text the program stores ('POINT(<long> <lat>)'); .Lat, .Long and .STDistance read it
CREATE OR REPLACE FUNCTION tsql.geo_coord(text, integer) RETURNS double precision LANGUAGE sql IMMUTABLE AS $$
  SELECT (regexp_match($1, '^\s*POINT\s*\(\s*([-+0-9.eE]+)\s+([-+0-9.eE]+)', 'i'))[$2]::float8 $$;
CREATE OR REPLACE FUNCTION tsql.geo_lat(text) RETURNS double precision LANGUAGE sql IMMUTABLE AS $$ SELECT tsql.geo_coord($1, 2) $$;
CREATE OR REPLACE FUNCTION tsql.geo_long(text) RETURNS double precision LANGUAGE sql IMMUTABLE AS $$ SELECT tsql.geo_coord($1, 1) $$;
-- STDistance in metres. SQL Server measures on the WGS 84 ellipsoid; this is the great circle on a sphere of the
-- earth's mean radius (6371008.8 m), within about 0.5 % of it
CREATE OR REPLACE FUNCTION tsql.geo_distance(text, text) RETURNS double precision LANGUAGE sql IMMUTABLE AS $$
  SELECT 2 * 6371008.8 * asin(least(1, sqrt(power(sin(radians(lat2 - lat1) / 2), 2)
    + cos(radians(lat1)) * cos(radians(lat2)) * power(sin(radians(long2 - long1) / 2), 2))))
  FROM (SELECT tsql.geo_lat($1) AS lat1, tsql.geo_long($1) AS long1, tsql.geo_lat($2) AS lat2, tsql.geo_long($2) AS long2) p $$;

-- the same for text literals (polymorphic arguments do not take them)
CREATE OR REPLACE FUNCTION tsql.t_len(text) RETURNS integer LANGUAGE sql IMMUTABLE AS $$ SELECT length(rtrim($1)) $$;
CREATE OR REPLACE FUNCTION tsql.t_ltrim(text) RETURNS text LANGUAGE sql IMMUTABLE AS $$ SELECT ltrim($1) $$;
CREATE OR REPLACE FUNCTION tsql.t_rtrim(text) RETURNS text LANGUAGE sql IMMUTABLE AS $$ SELECT rtrim($1) $$;
CREATE OR REPLACE FUNCTION tsql.t_left(text, bigint) RETURNS text LANGUAGE sql IMMUTABLE AS $$ SELECT left($1, $2::int) $$;
CREATE OR REPLACE FUNCTION tsql.t_right(text, bigint) RETURNS text LANGUAGE sql IMMUTABLE AS $$ SELECT right($1, $2::int) $$;
CREATE OR REPLACE FUNCTION tsql.t_substring(text, bigint, bigint) RETURNS text LANGUAGE sql IMMUTABLE AS $$ SELECT substring($1, $2::int, $3::int) $$;
CREATE OR REPLACE FUNCTION tsql.t_replace(text, text, text) RETURNS text LANGUAGE sql IMMUTABLE AS $$ SELECT replace($1, $2, $3) $$;
CREATE OR REPLACE FUNCTION tsql.t_replicate(text, bigint) RETURNS text LANGUAGE sql IMMUTABLE AS $$ SELECT repeat($1, $2::int) $$;
CREATE OR REPLACE FUNCTION tsql.t_isnumeric(text) RETURNS integer LANGUAGE sql IMMUTABLE AS $$
  SELECT CASE WHEN $1 ~ '^\s*[-+]?(\d+\.?\d*|\.\d+)([eE][-+]?\d+)?\s*$' THEN 1 ELSE 0 END $$;

-- + on strings, days added to dates, bit compared with 1 and 0
CREATE OR REPLACE FUNCTION tsql.ts_plus(timestamp, numeric) RETURNS timestamp LANGUAGE sql IMMUTABLE AS $$ SELECT $1 + $2 * interval '1 day' $$;
CREATE OR REPLACE FUNCTION tsql.ts_minus(timestamp, numeric) RETURNS timestamp LANGUAGE sql IMMUTABLE AS $$ SELECT $1 - $2 * interval '1 day' $$;
CREATE OR REPLACE FUNCTION tsql.num(text) RETURNS numeric LANGUAGE sql IMMUTABLE AS $$ SELECT CASE WHEN btrim($1) = '' THEN 0 ELSE btrim($1)::numeric END $$;
CREATE OR REPLACE FUNCTION tsql.tn_eq(text, numeric) RETURNS boolean LANGUAGE sql IMMUTABLE AS $$ SELECT tsql.num($1) = $2 $$;
CREATE OR REPLACE FUNCTION tsql.tn_ne(text, numeric) RETURNS boolean LANGUAGE sql IMMUTABLE AS $$ SELECT tsql.num($1) <> $2 $$;
CREATE OR REPLACE FUNCTION tsql.tn_lt(text, numeric) RETURNS boolean LANGUAGE sql IMMUTABLE AS $$ SELECT tsql.num($1) < $2 $$;
CREATE OR REPLACE FUNCTION tsql.tn_gt(text, numeric) RETURNS boolean LANGUAGE sql IMMUTABLE AS $$ SELECT tsql.num($1) > $2 $$;
CREATE OR REPLACE FUNCTION tsql.tn_le(text, numeric) RETURNS boolean LANGUAGE sql IMMUTABLE AS $$ SELECT tsql.num($1) <= $2 $$;
CREATE OR REPLACE FUNCTION tsql.tn_ge(text, numeric) RETURNS boolean LANGUAGE sql IMMUTABLE AS $$ SELECT tsql.num($1) >= $2 $$;
CREATE OR REPLACE FUNCTION tsql.nt_eq(numeric, text) RETURNS boolean LANGUAGE sql IMMUTABLE AS $$ SELECT $1 = tsql.num($2) $$;
CREATE OR REPLACE FUNCTION tsql.nt_ne(numeric, text) RETURNS boolean LANGUAGE sql IMMUTABLE AS $$ SELECT $1 <> tsql.num($2) $$;
CREATE OR REPLACE FUNCTION tsql.nt_lt(numeric, text) RETURNS boolean LANGUAGE sql IMMUTABLE AS $$ SELECT $1 < tsql.num($2) $$;
CREATE OR REPLACE FUNCTION tsql.nt_gt(numeric, text) RETURNS boolean LANGUAGE sql IMMUTABLE AS $$ SELECT $1 > tsql.num($2) $$;
CREATE OR REPLACE FUNCTION tsql.nt_le(numeric, text) RETURNS boolean LANGUAGE sql IMMUTABLE AS $$ SELECT $1 <= tsql.num($2) $$;
CREATE OR REPLACE FUNCTION tsql.nt_ge(numeric, text) RETURNS boolean LANGUAGE sql IMMUTABLE AS $$ SELECT $1 >= tsql.num($2) $$;
CREATE OR REPLACE FUNCTION tsql.bi_eq(boolean, integer) RETURNS boolean LANGUAGE sql IMMUTABLE AS $$ SELECT $1 = ($2 <> 0) $$;
CREATE OR REPLACE FUNCTION tsql.ib_eq(integer, boolean) RETURNS boolean LANGUAGE sql IMMUTABLE AS $$ SELECT $2 = ($1 <> 0) $$;
CREATE OR REPLACE FUNCTION tsql.bi_ne(boolean, integer) RETURNS boolean LANGUAGE sql IMMUTABLE AS $$ SELECT $1 <> ($2 <> 0) $$;
CREATE OR REPLACE FUNCTION tsql.ib_ne(integer, boolean) RETURNS boolean LANGUAGE sql IMMUTABLE AS $$ SELECT $2 <> ($1 <> 0) $$;

-- a string compared with a number is read as a number, as SQL Server does
-- each operator on its own: one that exists already does not stop the others
DO $$ DECLARE s text; BEGIN FOREACH s IN ARRAY ARRAY[
  'CREATE OPERATOR tsql.+ (LEFTARG = text, RIGHTARG = text, FUNCTION = textcat)',
  'CREATE OPERATOR tsql.+ (LEFTARG = timestamp, RIGHTARG = numeric, FUNCTION = tsql.ts_plus)',
  'CREATE OPERATOR tsql.- (LEFTARG = timestamp, RIGHTARG = numeric, FUNCTION = tsql.ts_minus)',
  'CREATE OPERATOR tsql.= (LEFTARG = boolean, RIGHTARG = integer, FUNCTION = tsql.bi_eq, COMMUTATOR = OPERATOR(tsql.=), NEGATOR = OPERATOR(tsql.<>))',
  'CREATE OPERATOR tsql.= (LEFTARG = integer, RIGHTARG = boolean, FUNCTION = tsql.ib_eq, COMMUTATOR = OPERATOR(tsql.=), NEGATOR = OPERATOR(tsql.<>))',
  'CREATE OPERATOR tsql.<> (LEFTARG = boolean, RIGHTARG = integer, FUNCTION = tsql.bi_ne, COMMUTATOR = OPERATOR(tsql.<>), NEGATOR = OPERATOR(tsql.=))',
  'CREATE OPERATOR tsql.<> (LEFTARG = integer, RIGHTARG = boolean, FUNCTION = tsql.ib_ne, COMMUTATOR = OPERATOR(tsql.<>), NEGATOR = OPERATOR(tsql.=))',
  'CREATE OPERATOR tsql.= (LEFTARG = text, RIGHTARG = numeric, FUNCTION = tsql.tn_eq, COMMUTATOR = OPERATOR(tsql.=))',
  'CREATE OPERATOR tsql.<> (LEFTARG = text, RIGHTARG = numeric, FUNCTION = tsql.tn_ne, COMMUTATOR = OPERATOR(tsql.<>))',
  'CREATE OPERATOR tsql.< (LEFTARG = text, RIGHTARG = numeric, FUNCTION = tsql.tn_lt, COMMUTATOR = OPERATOR(tsql.>))',
  'CREATE OPERATOR tsql.> (LEFTARG = text, RIGHTARG = numeric, FUNCTION = tsql.tn_gt, COMMUTATOR = OPERATOR(tsql.<))',
  'CREATE OPERATOR tsql.<= (LEFTARG = text, RIGHTARG = numeric, FUNCTION = tsql.tn_le, COMMUTATOR = OPERATOR(tsql.>=))',
  'CREATE OPERATOR tsql.>= (LEFTARG = text, RIGHTARG = numeric, FUNCTION = tsql.tn_ge, COMMUTATOR = OPERATOR(tsql.<=))',
  'CREATE OPERATOR tsql.= (LEFTARG = numeric, RIGHTARG = text, FUNCTION = tsql.nt_eq, COMMUTATOR = OPERATOR(tsql.=))',
  'CREATE OPERATOR tsql.<> (LEFTARG = numeric, RIGHTARG = text, FUNCTION = tsql.nt_ne, COMMUTATOR = OPERATOR(tsql.<>))',
  'CREATE OPERATOR tsql.< (LEFTARG = numeric, RIGHTARG = text, FUNCTION = tsql.nt_lt, COMMUTATOR = OPERATOR(tsql.>))',
  'CREATE OPERATOR tsql.> (LEFTARG = numeric, RIGHTARG = text, FUNCTION = tsql.nt_gt, COMMUTATOR = OPERATOR(tsql.<))',
  'CREATE OPERATOR tsql.<= (LEFTARG = numeric, RIGHTARG = text, FUNCTION = tsql.nt_le, COMMUTATOR = OPERATOR(tsql.>=))',
  'CREATE OPERATOR tsql.>= (LEFTARG = numeric, RIGHTARG = text, FUNCTION = tsql.nt_ge, COMMUTATOR = OPERATOR(tsql.<=))'] LOOP
  BEGIN EXECUTE s; EXCEPTION WHEN duplicate_function OR duplicate_object THEN NULL; END;
END LOOP; END $$;

-- catalog views of one database (schema)
DROP FUNCTION IF EXISTS tsql.object_id(text, text, text);
DROP FUNCTION IF EXISTS tsql.sys_tables(text);
DROP FUNCTION IF EXISTS tsql.sys_views(text);
DROP FUNCTION IF EXISTS tsql.sys_procedures(text);
DROP FUNCTION IF EXISTS tsql.sys_columns(text);
DROP FUNCTION IF EXISTS tsql.sys_schemas(text);
DROP FUNCTION IF EXISTS tsql.sys_databases(text);
DROP FUNCTION IF EXISTS tsql.sys_objects(text);
CREATE OR REPLACE FUNCTION tsql.type_id(t text) RETURNS integer LANGUAGE sql IMMUTABLE AS $$
  SELECT CASE split_part(lower(t), '(', 1)
    WHEN 'int' THEN 56 WHEN 'integer' THEN 56 WHEN 'bigint' THEN 127 WHEN 'smallint' THEN 52 WHEN 'tinyint' THEN 48
    WHEN 'bit' THEN 104 WHEN 'boolean' THEN 104 WHEN 'money' THEN 60 WHEN 'smallmoney' THEN 122 WHEN 'decimal' THEN 106
    WHEN 'numeric' THEN 108 WHEN 'float' THEN 62 WHEN 'double precision' THEN 62 WHEN 'real' THEN 59
    WHEN 'nvarchar' THEN 231 WHEN 'varchar' THEN 167 WHEN 'character varying' THEN 167 WHEN 'nchar' THEN 239
    WHEN 'char' THEN 175 WHEN 'character' THEN 175 WHEN 'ntext' THEN 99 WHEN 'text' THEN 35
    WHEN 'datetime' THEN 61 WHEN 'datetime2' THEN 42 WHEN 'timestamp' THEN 61 WHEN 'smalldatetime' THEN 58 WHEN 'date' THEN 40
    WHEN 'time' THEN 41 WHEN 'image' THEN 34 WHEN 'varbinary' THEN 165 WHEN 'bytea' THEN 165 WHEN 'binary' THEN 173
    WHEN 'uniqueidentifier' THEN 36 WHEN 'uuid' THEN 36 WHEN 'xml' THEN 241 ELSE 231 END $$;
CREATE OR REPLACE FUNCTION tsql.sys_objects(s text) RETURNS TABLE(name text, object_id integer, schema_id integer, parent_object_id integer,
    type text, type_desc text, create_date timestamp, modify_date timestamp, is_ms_shipped boolean) LANGUAGE sql STABLE AS $$
  SELECT coalesce(n.name, c.relname)::text, c.oid::int, 1, 0, CASE c.relkind WHEN 'v' THEN 'V' ELSE 'U' END,
    CASE c.relkind WHEN 'v' THEN 'VIEW' ELSE 'USER_TABLE' END, now()::timestamp, now()::timestamp, false
  FROM pg_class c JOIN pg_namespace ns ON ns.oid = c.relnamespace
    LEFT JOIN tsql.names n ON n.sch = ns.nspname AND n.tbl = c.relname AND n.col = ''
  WHERE ns.nspname = lower(s) AND c.relkind IN ('r', 'v', 'p')
  UNION ALL
  SELECT coalesce(n.name, p.proname)::text, p.oid::int, 1, 0, CASE WHEN p.proretset THEN 'IF' ELSE 'FN' END,
    CASE WHEN p.proretset THEN 'SQL_INLINE_TABLE_VALUED_FUNCTION' ELSE 'SQL_SCALAR_FUNCTION' END, now()::timestamp, now()::timestamp, false
  FROM pg_proc p JOIN pg_namespace ns ON ns.oid = p.pronamespace
    LEFT JOIN tsql.names n ON n.sch = ns.nspname AND n.tbl = p.proname AND n.col = ''
  WHERE ns.nspname = lower(s)
  UNION ALL
  SELECT coalesce(n.name, r.name)::text, 1073741824 + r.id, 1, 0, 'P', 'SQL_STORED_PROCEDURE', r.created, r.created, false
  FROM tsql.procs r LEFT JOIN tsql.names n ON n.sch = r.sch AND n.tbl = r.name AND n.col = ''
  WHERE r.sch = lower(s) $$;
CREATE OR REPLACE FUNCTION tsql.sys_tables(s text) RETURNS TABLE(name text, object_id integer, schema_id integer, parent_object_id integer,
    type text, type_desc text, create_date timestamp, modify_date timestamp, is_ms_shipped boolean) LANGUAGE sql STABLE AS $$
  SELECT * FROM tsql.sys_objects(s) WHERE type = 'U' $$;
CREATE OR REPLACE FUNCTION tsql.sys_views(s text) RETURNS TABLE(name text, object_id integer, schema_id integer, parent_object_id integer,
    type text, type_desc text, create_date timestamp, modify_date timestamp, is_ms_shipped boolean) LANGUAGE sql STABLE AS $$
  SELECT * FROM tsql.sys_objects(s) WHERE type = 'V' $$;
CREATE OR REPLACE FUNCTION tsql.sys_procedures(s text) RETURNS TABLE(name text, object_id integer, schema_id integer, parent_object_id integer,
    type text, type_desc text, create_date timestamp, modify_date timestamp, is_ms_shipped boolean) LANGUAGE sql STABLE AS $$
  SELECT * FROM tsql.sys_objects(s) WHERE type = 'P' $$;
CREATE OR REPLACE FUNCTION tsql.sys_columns(s text) RETURNS TABLE(object_id integer, name text, column_id integer, system_type_id integer,
    user_type_id integer, max_length integer, ""precision"" integer, scale integer, is_nullable boolean, is_identity boolean) LANGUAGE sql STABLE AS $$
  SELECT c.oid::int, coalesce(n.name, a.attname)::text, a.attnum::int, tsql.type_id(coalesce(n.ttype, format_type(a.atttypid, a.atttypmod))),
    tsql.type_id(coalesce(n.ttype, format_type(a.atttypid, a.atttypmod))),
    CASE WHEN a.attlen > 0 THEN a.attlen::int WHEN a.atttypmod > 4 THEN a.atttypmod - 4 ELSE -1 END, 0, 0, NOT a.attnotnull, a.attidentity <> ''
  FROM pg_attribute a JOIN pg_class c ON c.oid = a.attrelid JOIN pg_namespace ns ON ns.oid = c.relnamespace
    LEFT JOIN tsql.names n ON n.sch = ns.nspname AND n.tbl = c.relname AND n.col = a.attname
  WHERE ns.nspname = lower(s) AND c.relkind IN ('r', 'v', 'p') AND a.attnum > 0 AND NOT a.attisdropped $$;
CREATE OR REPLACE FUNCTION tsql.sys_schemas(s text) RETURNS TABLE(name text, schema_id integer) LANGUAGE sql STABLE AS $$ SELECT 'dbo'::text, 1 $$;
CREATE OR REPLACE FUNCTION tsql.sys_databases(s text) RETURNS TABLE(name text, database_id integer) LANGUAGE sql STABLE AS $$
  SELECT coalesce(n.name, ns.nspname)::text, ns.oid::int FROM pg_namespace ns
    LEFT JOIN tsql.names n ON n.sch = ns.nspname AND n.tbl = '' AND n.col = ''
  WHERE ns.nspname NOT LIKE 'pg\_%' AND ns.nspname NOT IN ('information_schema', 'tsql', 'public') $$;
CREATE OR REPLACE FUNCTION tsql.object_id(n text, typ text, cur text) RETURNS integer LANGUAGE plpgsql STABLE AS $$
DECLARE parts text[]; s text; o text; t text; r integer;
BEGIN
  IF n IS NULL THEN RETURN NULL; END IF;
  parts := string_to_array(replace(replace(replace(n, '[', ''), ']', ''), '""', ''), '.');
  o := lower(parts[array_length(parts, 1)]);
  IF left(o, 1) = '#' THEN
    IF upper(rtrim(typ)) <> 'U' THEN RETURN NULL; END IF;  -- a temporary object is a table
    SELECT c.oid::int INTO r FROM pg_class c WHERE c.relnamespace = pg_my_temp_schema() AND c.relname = o;
    RETURN r;
  END IF;
  s := CASE WHEN array_length(parts, 1) >= 3 AND parts[array_length(parts, 1) - 2] <> '' THEN lower(parts[array_length(parts, 1) - 2]) ELSE cur END;
  t := upper(rtrim(typ));
  SELECT x.object_id INTO r FROM tsql.sys_objects(s) x WHERE lower(x.name) = o
    AND (t IS NULL OR t = x.type OR (t IN ('FN', 'IF', 'TF') AND x.type IN ('FN', 'IF', 'TF'))) LIMIT 1;
  RETURN r;
END $$;
"

    ''' <summary>Creates the compatibility objects once (again when this version changes).</summary>
    Public Sub Setup(ByVal connString As String)
        Using c As New NpgsqlConnection(connString)
            c.Open()
            Using cmd As New NpgsqlCommand("SELECT pg_advisory_lock(727271)", c) : cmd.ExecuteNonQuery() : End Using
            Try
                Dim current = 0
                Using cmd As New NpgsqlCommand("SELECT CASE WHEN to_regclass('tsql.meta') IS NULL THEN 0 ELSE 1 END", c)
                    If CInt(cmd.ExecuteScalar()) = 1 Then
                        cmd.CommandText = "SELECT coalesce(max(version), 0) FROM tsql.meta"
                        current = CInt(cmd.ExecuteScalar())
                    End If
                End Using
                If current <> Version Then
                    Using cmd As New NpgsqlCommand(Script & "CREATE TABLE IF NOT EXISTS tsql.meta (version int); DELETE FROM tsql.meta; INSERT INTO tsql.meta VALUES (" & Version & ");", c)
                        cmd.ExecuteNonQuery()
                    End Using
                End If
                Using cmd As New NpgsqlCommand("SELECT sch, tbl, col, name FROM tsql.names", c)
                    Using rd = cmd.ExecuteReader()
                        While rd.Read()
                            Dim nm = rd.GetString(3)
                            If rd.GetString(1) = "" Then
                                Session.NameCase("db:" & rd.GetString(0)) = nm
                            Else
                                Session.NameCase(nm.ToLowerInvariant()) = nm
                            End If
                        End While
                    End Using
                End Using
            Finally
                Using cmd As New NpgsqlCommand("SELECT pg_advisory_unlock(727271)", c) : cmd.ExecuteNonQuery() : End Using
            End Try
        End Using
    End Sub
End Module
