-- Stand-in for SQL Server (stubs/SqlServer): the T-SQL functions and operators the program's SQL uses
-- that PostgreSQL lacks. Loaded by db/crear.sh after the citext extension, before the schema.
-- Re-runnable. The rest of T-SQL is rewritten by stubs/SqlServer/TSql.vb before the text runs.
SET client_min_messages = warning;

-- text + text: T-SQL concatenates strings with +. NULL + text is NULL, as in T-SQL.
CREATE OR REPLACE FUNCTION tsql_concatena(a text, b text) RETURNS text
    LANGUAGE sql IMMUTABLE AS 'SELECT a || b';
DROP OPERATOR IF EXISTS + (text, text);
CREATE OPERATOR + (LEFTARG = text, RIGHTARG = text, FUNCTION = tsql_concatena);

-- citext + citext stays citext, so the result still compares without regard to case.
CREATE OR REPLACE FUNCTION tsql_concatena(a citext, b citext) RETURNS citext
    LANGUAGE sql IMMUTABLE AS 'SELECT (a::text || b::text)::citext';
DROP OPERATOR IF EXISTS + (citext, citext);
CREATE OPERATOR + (LEFTARG = citext, RIGHTARG = citext, FUNCTION = tsql_concatena);

-- GETDATE(): the date and time now (of the statement), without time zone.
CREATE OR REPLACE FUNCTION getdate() RETURNS timestamp
    LANGUAGE sql STABLE AS 'SELECT statement_timestamp()::timestamp';

-- LEN(x): characters, trailing blanks not counted.
CREATE OR REPLACE FUNCTION len(x text) RETURNS integer
    LANGUAGE sql IMMUTABLE AS 'SELECT length(rtrim(x))';

-- YEAR(d), MONTH(d), DAY(d).
CREATE OR REPLACE FUNCTION year(d timestamp) RETURNS integer
    LANGUAGE sql IMMUTABLE AS 'SELECT extract(year FROM d)::integer';
CREATE OR REPLACE FUNCTION month(d timestamp) RETURNS integer
    LANGUAGE sql IMMUTABLE AS 'SELECT extract(month FROM d)::integer';
CREATE OR REPLACE FUNCTION day(d timestamp) RETURNS integer
    LANGUAGE sql IMMUTABLE AS 'SELECT extract(day FROM d)::integer';

-- DATEDIFF(part, a, b): as T-SQL, the number of part boundaries crossed from a to b.
CREATE OR REPLACE FUNCTION datediff(parte text, a timestamp, b timestamp) RETURNS integer
    LANGUAGE sql IMMUTABLE AS $$
    SELECT CASE
        WHEN lower(parte) IN ('year', 'yy', 'yyyy') THEN extract(year FROM b)::integer - extract(year FROM a)::integer
        WHEN lower(parte) IN ('month', 'mm', 'm') THEN (extract(year FROM b)::integer - extract(year FROM a)::integer) * 12
                                                       + extract(month FROM b)::integer - extract(month FROM a)::integer
        WHEN lower(parte) IN ('day', 'dd', 'd') THEN b::date - a::date
        WHEN lower(parte) IN ('hour', 'hh') THEN (extract(epoch FROM date_trunc('hour', b) - date_trunc('hour', a)) / 3600)::integer
        WHEN lower(parte) IN ('minute', 'mi', 'n') THEN (extract(epoch FROM date_trunc('minute', b) - date_trunc('minute', a)) / 60)::integer
        WHEN lower(parte) IN ('second', 'ss', 's') THEN extract(epoch FROM date_trunc('second', b) - date_trunc('second', a))::integer
    END $$;

-- DATEDIFF on times of day (T-SQL takes them on one day).
CREATE OR REPLACE FUNCTION datediff(parte text, a time, b time) RETURNS integer
    LANGUAGE sql IMMUTABLE AS $$ SELECT datediff(parte, date '1900-01-01' + a, date '1900-01-01' + b) $$;

-- COALESCE(x, ''), which TSql.vb writes coalesce_vacio(x): T-SQL converts '' to x's type.
CREATE OR REPLACE FUNCTION coalesce_vacio(x text) RETURNS text LANGUAGE sql IMMUTABLE AS $$ SELECT coalesce(x, '') $$;
CREATE OR REPLACE FUNCTION coalesce_vacio(x citext) RETURNS citext LANGUAGE sql IMMUTABLE AS $$ SELECT coalesce(x, '') $$;
CREATE OR REPLACE FUNCTION coalesce_vacio(x smallint) RETURNS smallint LANGUAGE sql IMMUTABLE AS 'SELECT coalesce(x, 0::smallint)';
CREATE OR REPLACE FUNCTION coalesce_vacio(x integer) RETURNS integer LANGUAGE sql IMMUTABLE AS 'SELECT coalesce(x, 0)';
CREATE OR REPLACE FUNCTION coalesce_vacio(x bigint) RETURNS bigint LANGUAGE sql IMMUTABLE AS 'SELECT coalesce(x, 0)';
CREATE OR REPLACE FUNCTION coalesce_vacio(x numeric) RETURNS numeric LANGUAGE sql IMMUTABLE AS 'SELECT coalesce(x, 0)';
CREATE OR REPLACE FUNCTION coalesce_vacio(x double precision) RETURNS double precision LANGUAGE sql IMMUTABLE AS 'SELECT coalesce(x, 0)';
CREATE OR REPLACE FUNCTION coalesce_vacio(x boolean) RETURNS boolean LANGUAGE sql IMMUTABLE AS 'SELECT coalesce(x, false)';
CREATE OR REPLACE FUNCTION coalesce_vacio(x timestamp) RETURNS timestamp LANGUAGE sql IMMUTABLE AS $$ SELECT coalesce(x, '1900-01-01') $$;
CREATE OR REPLACE FUNCTION coalesce_vacio(x date) RETURNS date LANGUAGE sql IMMUTABLE AS $$ SELECT coalesce(x, '1900-01-01') $$;
CREATE OR REPLACE FUNCTION coalesce_vacio(x time) RETURNS time LANGUAGE sql IMMUTABLE AS $$ SELECT coalesce(x, '00:00') $$;
CREATE OR REPLACE FUNCTION coalesce_vacio(x bytea) RETURNS bytea LANGUAGE sql IMMUTABLE AS $$ SELECT coalesce(x, '') $$;

-- LIKE (written ILIKE by TSql.vb) on a number: T-SQL compares the number's text.
CREATE OR REPLACE FUNCTION numero_ilike(x integer, patron text) RETURNS boolean LANGUAGE sql IMMUTABLE AS 'SELECT x::text ILIKE patron';
DROP OPERATOR IF EXISTS ~~* (integer, text);
CREATE OPERATOR ~~* (LEFTARG = integer, RIGHTARG = text, FUNCTION = numero_ilike);
