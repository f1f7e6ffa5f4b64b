-- A stand-in for SQL Server: functions, operators and catalogs in PostgreSQL that the translated T-SQL calls.
-- Run by the stand-in on each database it opens (idempotent).
CREATE TABLE IF NOT EXISTS ss_names (lname text PRIMARY KEY, name text NOT NULL);
CREATE TABLE IF NOT EXISTS ss_modules (id serial PRIMARY KEY, lname text UNIQUE NOT NULL, name text NOT NULL,
  kind text NOT NULL, definition text NOT NULL);
CREATE SEQUENCE IF NOT EXISTS ss_rowversion_seq;

CREATE OR REPLACE FUNCTION ss_rowversion() RETURNS bytea LANGUAGE sql VOLATILE AS
$$ SELECT int8send(nextval('ss_rowversion_seq')) $$;
CREATE OR REPLACE FUNCTION ss_rowversion_trg() RETURNS trigger LANGUAGE plpgsql AS
$$ BEGIN NEW := jsonb_populate_record(NEW, jsonb_build_object(TG_ARGV[0], '\x' || encode(ss_rowversion(), 'hex'))); RETURN NEW; END $$;

-- + on strings, bit columns (boolean) against 0/1
CREATE OR REPLACE FUNCTION ss_textcat(text, text) RETURNS text LANGUAGE sql IMMUTABLE AS $$ SELECT $1 || $2 $$;
DO $$ BEGIN
  IF NOT EXISTS (SELECT 1 FROM pg_operator WHERE oprname = '+' AND oprleft = 'text'::regtype AND oprright = 'text'::regtype) THEN
    CREATE OPERATOR + (LEFTARG = text, RIGHTARG = text, FUNCTION = ss_textcat);
  END IF;
END $$;
CREATE OR REPLACE FUNCTION ss_booleq(boolean, integer) RETURNS boolean LANGUAGE sql IMMUTABLE AS $$ SELECT $1 = ($2 <> 0) $$;
CREATE OR REPLACE FUNCTION ss_boolne(boolean, integer) RETURNS boolean LANGUAGE sql IMMUTABLE AS $$ SELECT $1 <> ($2 <> 0) $$;
CREATE OR REPLACE FUNCTION ss_inteqb(integer, boolean) RETURNS boolean LANGUAGE sql IMMUTABLE AS $$ SELECT $2 = ($1 <> 0) $$;
CREATE OR REPLACE FUNCTION ss_intneb(integer, boolean) RETURNS boolean LANGUAGE sql IMMUTABLE AS $$ SELECT $2 <> ($1 <> 0) $$;
DO $$ BEGIN
  IF NOT EXISTS (SELECT 1 FROM pg_operator WHERE oprname = '=' AND oprleft = 'boolean'::regtype AND oprright = 'integer'::regtype) THEN
    CREATE OPERATOR = (LEFTARG = boolean, RIGHTARG = integer, FUNCTION = ss_booleq);
    CREATE OPERATOR <> (LEFTARG = boolean, RIGHTARG = integer, FUNCTION = ss_boolne);
    CREATE OPERATOR = (LEFTARG = integer, RIGHTARG = boolean, FUNCTION = ss_inteqb);
    CREATE OPERATOR <> (LEFTARG = integer, RIGHTARG = boolean, FUNCTION = ss_intneb);
  END IF;
END $$;
-- INSERT/UPDATE of 0/1 into bit (boolean) columns, as SQL Server does
UPDATE pg_cast SET castcontext = 'a' WHERE castsource = 'integer'::regtype AND casttarget = 'boolean'::regtype AND castcontext = 'e';
CREATE OR REPLACE FUNCTION ss_isnull(boolean, integer) RETURNS boolean LANGUAGE sql IMMUTABLE AS $$ SELECT coalesce($1, $2 <> 0) $$;
CREATE OR REPLACE FUNCTION ss_isnull(anycompatible, anycompatible) RETURNS anycompatible LANGUAGE sql IMMUTABLE AS $$ SELECT coalesce($1, $2) $$;

-- dates: a value of any kind SQL Server takes as a datetime (numbers count days from 1900-01-01)
CREATE OR REPLACE FUNCTION ss_dt(timestamp) RETURNS timestamp LANGUAGE sql IMMUTABLE AS $$ SELECT $1 $$;
CREATE OR REPLACE FUNCTION ss_dt(numeric) RETURNS timestamp LANGUAGE sql IMMUTABLE AS
$$ SELECT timestamp '1900-01-01' + ($1 * interval '1 day') $$;
CREATE OR REPLACE FUNCTION ss_dt(text) RETURNS timestamp LANGUAGE sql IMMUTABLE AS
$$ SELECT CASE WHEN $1 IS NULL THEN NULL WHEN btrim($1) = '' THEN timestamp '1900-01-01'
  WHEN btrim($1) ~ '^\d{6}$' THEN to_timestamp(btrim($1) || '01', 'YYYYMMDD')::timestamp
  ELSE timestamp_in(textout(btrim($1)), 0, -1) END $$;
CREATE OR REPLACE FUNCTION ss_unit(text) RETURNS text LANGUAGE sql IMMUTABLE AS
$$ SELECT CASE lower($1) WHEN 'yy' THEN 'year' WHEN 'yyyy' THEN 'year' WHEN 'year' THEN 'year'
  WHEN 'qq' THEN 'quarter' WHEN 'q' THEN 'quarter' WHEN 'quarter' THEN 'quarter'
  WHEN 'mm' THEN 'month' WHEN 'm' THEN 'month' WHEN 'month' THEN 'month'
  WHEN 'dy' THEN 'doy' WHEN 'y' THEN 'doy' WHEN 'dayofyear' THEN 'doy'
  WHEN 'dd' THEN 'day' WHEN 'd' THEN 'day' WHEN 'day' THEN 'day'
  WHEN 'wk' THEN 'week' WHEN 'ww' THEN 'week' WHEN 'week' THEN 'week'
  WHEN 'dw' THEN 'dow' WHEN 'weekday' THEN 'dow'
  WHEN 'hh' THEN 'hour' WHEN 'hour' THEN 'hour' WHEN 'mi' THEN 'minute' WHEN 'n' THEN 'minute' WHEN 'minute' THEN 'minute'
  WHEN 'ss' THEN 'second' WHEN 's' THEN 'second' WHEN 'second' THEN 'second'
  WHEN 'ms' THEN 'millisecond' WHEN 'millisecond' THEN 'millisecond' ELSE lower($1) END $$;
CREATE OR REPLACE FUNCTION ss_dateadd(text, numeric, timestamp) RETURNS timestamp LANGUAGE sql IMMUTABLE AS
$$ SELECT CASE ss_unit($1)
  WHEN 'year' THEN $3 + make_interval(years => trunc($2)::int)
  WHEN 'quarter' THEN $3 + make_interval(months => 3 * trunc($2)::int)
  WHEN 'month' THEN $3 + make_interval(months => trunc($2)::int)
  WHEN 'week' THEN $3 + make_interval(weeks => trunc($2)::int)
  WHEN 'hour' THEN $3 + trunc($2) * interval '1 hour'
  WHEN 'minute' THEN $3 + trunc($2) * interval '1 minute'
  WHEN 'second' THEN $3 + trunc($2) * interval '1 second'
  WHEN 'millisecond' THEN $3 + trunc($2) * interval '1 millisecond'
  ELSE $3 + trunc($2) * interval '1 day' END $$;
CREATE OR REPLACE FUNCTION ss_datediff(text, timestamp, timestamp) RETURNS integer LANGUAGE sql IMMUTABLE AS
$$ SELECT CASE ss_unit($1)
  WHEN 'year' THEN extract(year FROM $3)::int - extract(year FROM $2)::int
  WHEN 'quarter' THEN (extract(year FROM $3)::int * 4 + extract(quarter FROM $3)::int) - (extract(year FROM $2)::int * 4 + extract(quarter FROM $2)::int)
  WHEN 'month' THEN (extract(year FROM $3)::int * 12 + extract(month FROM $3)::int) - (extract(year FROM $2)::int * 12 + extract(month FROM $2)::int)
  WHEN 'week' THEN ((date_trunc('day', $3)::date - extract(dow FROM $3)::int) - (date_trunc('day', $2)::date - extract(dow FROM $2)::int)) / 7
  WHEN 'hour' THEN (extract(epoch FROM date_trunc('hour', $3) - date_trunc('hour', $2)) / 3600)::int
  WHEN 'minute' THEN (extract(epoch FROM date_trunc('minute', $3) - date_trunc('minute', $2)) / 60)::int
  WHEN 'second' THEN extract(epoch FROM date_trunc('second', $3) - date_trunc('second', $2))::int
  WHEN 'millisecond' THEN (extract(epoch FROM $3 - $2) * 1000)::int
  ELSE $3::date - $2::date END $$;
CREATE OR REPLACE FUNCTION ss_datepart(text, timestamp) RETURNS integer LANGUAGE sql IMMUTABLE AS
$$ SELECT CASE ss_unit($1) WHEN 'dow' THEN extract(dow FROM $2)::int + 1
  WHEN 'millisecond' THEN (extract(milliseconds FROM $2)::int % 1000)
  WHEN 'second' THEN floor(extract(second FROM $2))::int
  ELSE date_part(ss_unit($1), $2)::int END $$;

-- CONVERT(varchar, x, style)
CREATE OR REPLACE FUNCTION ss_fmt(timestamp, integer) RETURNS text LANGUAGE sql IMMUTABLE AS
$$ SELECT CASE coalesce($2, 0)
  WHEN 112 THEN to_char($1, 'YYYYMMDD') WHEN 12 THEN to_char($1, 'YYMMDD')
  WHEN 111 THEN to_char($1, 'YYYY/MM/DD') WHEN 11 THEN to_char($1, 'YY/MM/DD')
  WHEN 101 THEN to_char($1, 'MM/DD/YYYY') WHEN 102 THEN to_char($1, 'YYYY.MM.DD')
  WHEN 103 THEN to_char($1, 'DD/MM/YYYY') WHEN 104 THEN to_char($1, 'DD.MM.YYYY')
  WHEN 105 THEN to_char($1, 'DD-MM-YYYY') WHEN 110 THEN to_char($1, 'MM-DD-YYYY')
  WHEN 108 THEN to_char($1, 'HH24:MI:SS') WHEN 8 THEN to_char($1, 'HH24:MI:SS')
  WHEN 23 THEN to_char($1, 'YYYY-MM-DD') WHEN 120 THEN to_char($1, 'YYYY-MM-DD HH24:MI:SS')
  WHEN 20 THEN to_char($1, 'YYYY-MM-DD HH24:MI:SS') WHEN 121 THEN to_char($1, 'YYYY-MM-DD HH24:MI:SS.MS')
  WHEN 21 THEN to_char($1, 'YYYY-MM-DD HH24:MI:SS.MS') WHEN 126 THEN to_char($1, 'YYYY-MM-DD"T"HH24:MI:SS.MS')
  ELSE to_char($1, 'Mon FMDD YYYY FMHH12:MIAM') END $$;
CREATE OR REPLACE FUNCTION ss_fmt(text, integer) RETURNS text LANGUAGE sql IMMUTABLE AS $$ SELECT $1 $$;
CREATE OR REPLACE FUNCTION ss_fmt(numeric, integer) RETURNS text LANGUAGE sql IMMUTABLE AS $$ SELECT $1::text $$;
CREATE OR REPLACE FUNCTION ss_fmt(double precision, integer) RETURNS text LANGUAGE sql IMMUTABLE AS $$ SELECT $1::text $$;
CREATE OR REPLACE FUNCTION ss_fmt(boolean, integer) RETURNS text LANGUAGE sql IMMUTABLE AS $$ SELECT CASE WHEN $1 THEN '1' ELSE '0' END $$;
-- FORMAT(d, '.NET pattern') for the date patterns
CREATE OR REPLACE FUNCTION ss_format(timestamp, text) RETURNS text LANGUAGE sql IMMUTABLE AS
$$ SELECT to_char($1, replace(replace(replace(replace(replace(replace(replace($2, 'yyyy', 'YYYY'), 'MM', 'MM'), 'dd', 'DD'), 'HH', 'HH24'), 'mm', 'MI'), 'ss', 'SS'), 'yy', 'YY')) $$;
CREATE OR REPLACE FUNCTION ss_format(numeric, text) RETURNS text LANGUAGE sql IMMUTABLE AS
$$ SELECT CASE WHEN $2 ~ '^[0#]+$' THEN lpad($1::text, length($2), '0') ELSE $1::text END $$;

CREATE OR REPLACE FUNCTION ss_toint(text) RETURNS integer LANGUAGE sql IMMUTABLE AS $$ SELECT CASE WHEN btrim($1) = '' THEN 0 ELSE int4in(textout(btrim($1))) END $$;
CREATE OR REPLACE FUNCTION ss_toint(numeric) RETURNS integer LANGUAGE sql IMMUTABLE AS $$ SELECT trunc($1)::integer $$;
CREATE OR REPLACE FUNCTION ss_toint(double precision) RETURNS integer LANGUAGE sql IMMUTABLE AS $$ SELECT trunc($1)::integer $$;
CREATE OR REPLACE FUNCTION ss_toint(boolean) RETURNS integer LANGUAGE sql IMMUTABLE AS $$ SELECT $1::integer $$;
CREATE OR REPLACE FUNCTION ss_isnumeric(text) RETURNS integer LANGUAGE sql IMMUTABLE AS
$$ SELECT CASE WHEN $1 ~ '^\s*[-+]?(\d+\.?\d*|\.\d+)([eE][-+]?\d+)?\s*$' THEN 1 ELSE 0 END $$;
CREATE OR REPLACE FUNCTION ss_isnumeric(numeric) RETURNS integer LANGUAGE sql IMMUTABLE AS $$ SELECT CASE WHEN $1 IS NULL THEN 0 ELSE 1 END $$;
CREATE OR REPLACE FUNCTION ss_len(text) RETURNS integer LANGUAGE sql IMMUTABLE AS $$ SELECT length(rtrim($1, ' ')) $$;
CREATE OR REPLACE FUNCTION ss_len(numeric) RETURNS integer LANGUAGE sql IMMUTABLE AS $$ SELECT length($1::text) $$;
-- DATALENGTH counts bytes of the Japanese code page
CREATE OR REPLACE FUNCTION ss_datalength(text) RETURNS integer LANGUAGE sql IMMUTABLE AS $$ SELECT octet_length(convert_to($1, 'SJIS')) $$;
CREATE OR REPLACE FUNCTION ss_str(text) RETURNS text LANGUAGE sql IMMUTABLE AS $$ SELECT $1 $$;
CREATE OR REPLACE FUNCTION ss_str(numeric) RETURNS text LANGUAGE sql IMMUTABLE AS $$ SELECT $1::text $$;
CREATE OR REPLACE FUNCTION ss_str(timestamp) RETURNS text LANGUAGE sql IMMUTABLE AS $$ SELECT ss_fmt($1, 0) $$;
CREATE OR REPLACE FUNCTION ss_str(boolean) RETURNS text LANGUAGE sql IMMUTABLE AS $$ SELECT CASE WHEN $1 THEN '1' ELSE '0' END $$;

-- OBJECT_ID and sysobjects over PostgreSQL's catalog and the stored T-SQL modules
CREATE OR REPLACE FUNCTION ss_object_id(text) RETURNS integer LANGUAGE sql STABLE AS
$$ SELECT coalesce(
    (SELECT c.oid::integer FROM pg_class c WHERE c.oid = to_regclass(quote_ident(lower(regexp_replace(regexp_replace($1, '[\[\]"]', '', 'g'), '^.*\.', ''))))),
    (SELECT 1000000000 + m.id FROM ss_modules m WHERE m.lname = lower(regexp_replace(regexp_replace($1, '[\[\]"]', '', 'g'), '^.*\.', '')))) $$;
CREATE OR REPLACE VIEW ss_sysobjects AS
  SELECT c.oid::integer AS id, coalesce(nm.name, c.relname::text) AS name,
         CASE c.relkind WHEN 'v' THEN 'V' ELSE 'U' END AS xtype, CASE c.relkind WHEN 'v' THEN 'V' ELSE 'U' END AS type
  FROM pg_class c JOIN pg_namespace n ON n.oid = c.relnamespace LEFT JOIN ss_names nm ON nm.lname = c.relname
  WHERE c.relkind IN ('r', 'v', 'p') AND n.nspname = 'public' AND c.relname NOT LIKE 'ss\_%'
  UNION ALL
  SELECT 1000000000 + id, name, kind, kind FROM ss_modules;
CREATE OR REPLACE FUNCTION ss_db_id(text) RETURNS integer LANGUAGE sql STABLE AS
$$ SELECT oid::integer FROM pg_database WHERE datname = lower($1) $$;

-- SQL Server converts a string compared with a datetime or int to that type
CREATE OR REPLACE FUNCTION ss_ts_text_eq(timestamp, text) RETURNS boolean LANGUAGE sql IMMUTABLE AS $$ SELECT $1 = ss_dt($2) $$;
CREATE OR REPLACE FUNCTION ss_text_ts_eq(text, timestamp) RETURNS boolean LANGUAGE sql IMMUTABLE AS $$ SELECT ss_dt($1) = $2 $$;
CREATE OR REPLACE FUNCTION ss_ts_text_ne(timestamp, text) RETURNS boolean LANGUAGE sql IMMUTABLE AS $$ SELECT $1 <> ss_dt($2) $$;
CREATE OR REPLACE FUNCTION ss_text_ts_ne(text, timestamp) RETURNS boolean LANGUAGE sql IMMUTABLE AS $$ SELECT ss_dt($1) <> $2 $$;
CREATE OR REPLACE FUNCTION ss_ts_text_lt(timestamp, text) RETURNS boolean LANGUAGE sql IMMUTABLE AS $$ SELECT $1 < ss_dt($2) $$;
CREATE OR REPLACE FUNCTION ss_text_ts_lt(text, timestamp) RETURNS boolean LANGUAGE sql IMMUTABLE AS $$ SELECT ss_dt($1) < $2 $$;
CREATE OR REPLACE FUNCTION ss_ts_text_le(timestamp, text) RETURNS boolean LANGUAGE sql IMMUTABLE AS $$ SELECT $1 <= ss_dt($2) $$;
CREATE OR REPLACE FUNCTION ss_text_ts_le(text, timestamp) RETURNS boolean LANGUAGE sql IMMUTABLE AS $$ SELECT ss_dt($1) <= $2 $$;
CREATE OR REPLACE FUNCTION ss_ts_text_gt(timestamp, text) RETURNS boolean LANGUAGE sql IMMUTABLE AS $$ SELECT $1 > ss_dt($2) $$;
CREATE OR REPLACE FUNCTION ss_text_ts_gt(text, timestamp) RETURNS boolean LANGUAGE sql IMMUTABLE AS $$ SELECT ss_dt($1) > $2 $$;
CREATE OR REPLACE FUNCTION ss_ts_text_ge(timestamp, text) RETURNS boolean LANGUAGE sql IMMUTABLE AS $$ SELECT $1 >= ss_dt($2) $$;
CREATE OR REPLACE FUNCTION ss_text_ts_ge(text, timestamp) RETURNS boolean LANGUAGE sql IMMUTABLE AS $$ SELECT ss_dt($1) >= $2 $$;
DO $$ BEGIN
  IF NOT EXISTS (SELECT 1 FROM pg_operator WHERE oprname = '=' AND oprleft = 'timestamp'::regtype AND oprright = 'text'::regtype) THEN
    CREATE OPERATOR = (LEFTARG = timestamp, RIGHTARG = text, FUNCTION = ss_ts_text_eq);
    CREATE OPERATOR = (LEFTARG = text, RIGHTARG = timestamp, FUNCTION = ss_text_ts_eq);
    CREATE OPERATOR <> (LEFTARG = timestamp, RIGHTARG = text, FUNCTION = ss_ts_text_ne);
    CREATE OPERATOR <> (LEFTARG = text, RIGHTARG = timestamp, FUNCTION = ss_text_ts_ne);
    CREATE OPERATOR < (LEFTARG = timestamp, RIGHTARG = text, FUNCTION = ss_ts_text_lt);
    CREATE OPERATOR < (LEFTARG = text, RIGHTARG = timestamp, FUNCTION = ss_text_ts_lt);
    CREATE OPERATOR <= (LEFTARG = timestamp, RIGHTARG = text, FUNCTION = ss_ts_text_le);
    CREATE OPERATOR <= (LEFTARG = text, RIGHTARG = timestamp, FUNCTION = ss_text_ts_le);
    CREATE OPERATOR > (LEFTARG = timestamp, RIGHTARG = text, FUNCTION = ss_ts_text_gt);
    CREATE OPERATOR > (LEFTARG = text, RIGHTARG = timestamp, FUNCTION = ss_text_ts_gt);
    CREATE OPERATOR >= (LEFTARG = timestamp, RIGHTARG = text, FUNCTION = ss_ts_text_ge);
    CREATE OPERATOR >= (LEFTARG = text, RIGHTARG = timestamp, FUNCTION = ss_text_ts_ge);
  END IF;
END $$;
CREATE OR REPLACE FUNCTION ss_int_text_eq(integer, text) RETURNS boolean LANGUAGE sql IMMUTABLE AS $$ SELECT $1 = ss_toint($2) $$;
CREATE OR REPLACE FUNCTION ss_text_int_eq(text, integer) RETURNS boolean LANGUAGE sql IMMUTABLE AS $$ SELECT ss_toint($1) = $2 $$;
CREATE OR REPLACE FUNCTION ss_int_text_ne(integer, text) RETURNS boolean LANGUAGE sql IMMUTABLE AS $$ SELECT $1 <> ss_toint($2) $$;
CREATE OR REPLACE FUNCTION ss_text_int_ne(text, integer) RETURNS boolean LANGUAGE sql IMMUTABLE AS $$ SELECT ss_toint($1) <> $2 $$;
CREATE OR REPLACE FUNCTION ss_int_text_lt(integer, text) RETURNS boolean LANGUAGE sql IMMUTABLE AS $$ SELECT $1 < ss_toint($2) $$;
CREATE OR REPLACE FUNCTION ss_text_int_lt(text, integer) RETURNS boolean LANGUAGE sql IMMUTABLE AS $$ SELECT ss_toint($1) < $2 $$;
CREATE OR REPLACE FUNCTION ss_int_text_le(integer, text) RETURNS boolean LANGUAGE sql IMMUTABLE AS $$ SELECT $1 <= ss_toint($2) $$;
CREATE OR REPLACE FUNCTION ss_text_int_le(text, integer) RETURNS boolean LANGUAGE sql IMMUTABLE AS $$ SELECT ss_toint($1) <= $2 $$;
CREATE OR REPLACE FUNCTION ss_int_text_gt(integer, text) RETURNS boolean LANGUAGE sql IMMUTABLE AS $$ SELECT $1 > ss_toint($2) $$;
CREATE OR REPLACE FUNCTION ss_text_int_gt(text, integer) RETURNS boolean LANGUAGE sql IMMUTABLE AS $$ SELECT ss_toint($1) > $2 $$;
CREATE OR REPLACE FUNCTION ss_int_text_ge(integer, text) RETURNS boolean LANGUAGE sql IMMUTABLE AS $$ SELECT $1 >= ss_toint($2) $$;
CREATE OR REPLACE FUNCTION ss_text_int_ge(text, integer) RETURNS boolean LANGUAGE sql IMMUTABLE AS $$ SELECT ss_toint($1) >= $2 $$;
DO $$ BEGIN
  IF NOT EXISTS (SELECT 1 FROM pg_operator WHERE oprname = '=' AND oprleft = 'integer'::regtype AND oprright = 'text'::regtype) THEN
    CREATE OPERATOR = (LEFTARG = integer, RIGHTARG = text, FUNCTION = ss_int_text_eq);
    CREATE OPERATOR = (LEFTARG = text, RIGHTARG = integer, FUNCTION = ss_text_int_eq);
    CREATE OPERATOR <> (LEFTARG = integer, RIGHTARG = text, FUNCTION = ss_int_text_ne);
    CREATE OPERATOR <> (LEFTARG = text, RIGHTARG = integer, FUNCTION = ss_text_int_ne);
    CREATE OPERATOR < (LEFTARG = integer, RIGHTARG = text, FUNCTION = ss_int_text_lt);
    CREATE OPERATOR < (LEFTARG = text, RIGHTARG = integer, FUNCTION = ss_text_int_lt);
    CREATE OPERATOR <= (LEFTARG = integer, RIGHTARG = text, FUNCTION = ss_int_text_le);
    CREATE OPERATOR <= (LEFTARG = text, RIGHTARG = integer, FUNCTION = ss_text_int_le);
    CREATE OPERATOR > (LEFTARG = integer, RIGHTARG = text, FUNCTION = ss_int_text_gt);
    CREATE OPERATOR > (LEFTARG = text, RIGHTARG = integer, FUNCTION = ss_text_int_gt);
    CREATE OPERATOR >= (LEFTARG = integer, RIGHTARG = text, FUNCTION = ss_int_text_ge);
    CREATE OPERATOR >= (LEFTARG = text, RIGHTARG = integer, FUNCTION = ss_text_int_ge);
  END IF;
END $$;
-- SUM keeps the type of its argument, as in SQL Server (int stays int)
DO $$ BEGIN
  IF NOT EXISTS (SELECT 1 FROM pg_proc WHERE proname = 'ss_sum') THEN
    CREATE AGGREGATE ss_sum(integer) (SFUNC = int4pl, STYPE = integer);
    CREATE AGGREGATE ss_sum(bigint) (SFUNC = int8pl, STYPE = bigint);
    CREATE AGGREGATE ss_sum(numeric) (SFUNC = numeric_add, STYPE = numeric);
    CREATE AGGREGATE ss_sum(double precision) (SFUNC = float8pl, STYPE = double precision);
    CREATE AGGREGATE ss_sum(real) (SFUNC = float4pl, STYPE = real);
  END IF;
END $$;
CREATE OR REPLACE FUNCTION ss_isnull(timestamp, integer) RETURNS timestamp LANGUAGE sql IMMUTABLE AS $$ SELECT coalesce($1, ss_dt($2)) $$;
-- INSERT/UPDATE of text into number, date and bit columns (INSERT … SELECT of parameters), as SQL Server converts
CREATE OR REPLACE FUNCTION ss_tobool(text) RETURNS boolean LANGUAGE sql IMMUTABLE AS $$ SELECT boolin(textout(btrim($1))) $$;
CREATE OR REPLACE FUNCTION ss_tonum(text) RETURNS numeric LANGUAGE sql IMMUTABLE AS $$ SELECT numeric_in(textout(btrim($1)), 0, -1) $$;
CREATE OR REPLACE FUNCTION ss_tobigint(text) RETURNS bigint LANGUAGE sql IMMUTABLE AS $$ SELECT CASE WHEN btrim($1) = '' THEN 0 ELSE int8in(textout(btrim($1))) END $$;
CREATE OR REPLACE FUNCTION ss_tosmallint(text) RETURNS smallint LANGUAGE sql IMMUTABLE AS $$ SELECT CASE WHEN btrim($1) = '' THEN 0 ELSE int2in(textout(btrim($1))) END $$;
CREATE OR REPLACE FUNCTION ss_tofloat(text) RETURNS double precision LANGUAGE sql IMMUTABLE AS $$ SELECT float8in(textout(btrim($1))) $$;
CREATE OR REPLACE FUNCTION ss_todate(text) RETURNS date LANGUAGE sql IMMUTABLE AS $$ SELECT ss_dt($1)::date $$;
DO $$
DECLARE
  src text; t record;
BEGIN
  FOREACH src IN ARRAY ARRAY['text', 'varchar'] LOOP
    FOR t IN SELECT * FROM (VALUES ('integer', 'ss_toint'), ('smallint', 'ss_tosmallint'), ('bigint', 'ss_tobigint'), ('numeric', 'ss_tonum'),
                                   ('double precision', 'ss_tofloat'), ('timestamp', 'ss_dt'), ('date', 'ss_todate'), ('boolean', 'ss_tobool')) v(target, fn) LOOP
      IF NOT EXISTS (SELECT 1 FROM pg_cast WHERE castsource = src::regtype AND casttarget = t.target::regtype) THEN
        EXECUTE format('CREATE CAST (%s AS %s) WITH FUNCTION %s(text) AS ASSIGNMENT', src, t.target, t.fn);
      END IF;
    END LOOP;
  END LOOP;
END $$;
