-- Stand-in for Microsoft SQL Server: the PostgreSQL functions, operators and collation that give the
-- translated T-SQL its SQL Server behaviour. The stand-in runs this file at every start (it is idempotent).
-- Sessions use search_path = <database schema>, tsql, pg_catalog, so names here come before the built-in ones.
CREATE SCHEMA IF NOT EXISTS tsql;

-- Turkish_CI_AS: case-insensitive, accent-sensitive, Turkish letters (I/ı, İ/i). Text columns use it.
DO $$ BEGIN
  IF NOT EXISTS (SELECT 1 FROM pg_collation WHERE collname = 'ci' AND collnamespace = 'tsql'::regnamespace) THEN
    CREATE COLLATION tsql.ci (provider = icu, locale = 'tr-TR-u-ks-level2', deterministic = false);
  END IF;
END $$;

-- ISNULL keeps the type of its first argument. ISNULL(x, <integer literal>) is written isnull_n by the translator,
-- so that bit, datetime and text columns take 0 as SQL Server does (an unknown '' must not pick these overloads).
CREATE OR REPLACE FUNCTION tsql.isnull(anycompatible, anycompatible) RETURNS anycompatible
  LANGUAGE sql IMMUTABLE AS 'SELECT COALESCE($1, $2)';
DROP FUNCTION IF EXISTS tsql.isnull(boolean, integer);
DROP FUNCTION IF EXISTS tsql.isnull(timestamp, integer);
DROP FUNCTION IF EXISTS tsql.isnull(text, integer);
CREATE OR REPLACE FUNCTION tsql.isnull_n(anycompatible, anycompatible) RETURNS anycompatible
  LANGUAGE sql IMMUTABLE AS 'SELECT COALESCE($1, $2)';
CREATE OR REPLACE FUNCTION tsql.isnull_n(boolean, integer) RETURNS boolean
  LANGUAGE sql IMMUTABLE AS 'SELECT COALESCE($1, $2 <> 0)';
CREATE OR REPLACE FUNCTION tsql.isnull_n(timestamp, integer) RETURNS timestamp
  LANGUAGE sql IMMUTABLE AS 'SELECT COALESCE($1, timestamp ''1900-01-01'' + $2 * interval ''1 day'')';
CREATE OR REPLACE FUNCTION tsql.isnull_n(text, integer) RETURNS text
  LANGUAGE sql IMMUTABLE AS 'SELECT COALESCE($1, $2::text)';

CREATE OR REPLACE FUNCTION tsql.len(text) RETURNS integer
  LANGUAGE sql IMMUTABLE AS 'SELECT length(rtrim($1))';
CREATE OR REPLACE FUNCTION tsql.charindex(text, text) RETURNS integer
  LANGUAGE sql IMMUTABLE AS 'SELECT strpos(lower($2 COLLATE "tr-TR-x-icu"), lower($1 COLLATE "tr-TR-x-icu"))';
CREATE OR REPLACE FUNCTION tsql.charindex(text, text, integer) RETURNS integer
  LANGUAGE sql IMMUTABLE AS
  'SELECT CASE WHEN p = 0 THEN 0 ELSE p + s - 1 END FROM (SELECT greatest($3, 1) AS s) a,
   LATERAL (SELECT tsql.charindex($1, substr($2, greatest($3, 1))) AS p) b';
-- Built-in replace refuses nondeterministic collations, so this one compares with the "C" collation.
CREATE OR REPLACE FUNCTION tsql.replace(text, text, text) RETURNS text
  LANGUAGE sql IMMUTABLE AS 'SELECT pg_catalog.replace($1 COLLATE "C", $2 COLLATE "C", $3 COLLATE "C")';
CREATE OR REPLACE FUNCTION tsql.replicate(text, integer) RETURNS text LANGUAGE sql IMMUTABLE AS 'SELECT repeat($1, $2)';
CREATE OR REPLACE FUNCTION tsql.space(integer) RETURNS text LANGUAGE sql IMMUTABLE AS 'SELECT repeat('' '', $1)';
CREATE OR REPLACE FUNCTION tsql.isnumeric(text) RETURNS integer LANGUAGE sql IMMUTABLE AS
  'SELECT CASE WHEN $1 ~ ''^\s*[-+]?([0-9]+\.?[0-9]*|\.[0-9]+)\s*$'' THEN 1 ELSE 0 END';
CREATE OR REPLACE FUNCTION tsql.round(double precision, integer) RETURNS double precision
  LANGUAGE sql IMMUTABLE AS 'SELECT pg_catalog.round($1::numeric, $2)::double precision';
CREATE OR REPLACE FUNCTION tsql.newid() RETURNS uuid LANGUAGE sql AS 'SELECT gen_random_uuid()';

-- Dates: GETDATE is the statement's clock time; units arrive as text ('day', 'minute', ...).
CREATE OR REPLACE FUNCTION tsql.getdate() RETURNS timestamp LANGUAGE sql AS 'SELECT clock_timestamp()::timestamp(3)';
CREATE OR REPLACE FUNCTION tsql.sysdatetime() RETURNS timestamp LANGUAGE sql AS 'SELECT clock_timestamp()::timestamp';
CREATE OR REPLACE FUNCTION tsql.getutcdate() RETURNS timestamp LANGUAGE sql AS
  'SELECT (clock_timestamp() AT TIME ZONE ''UTC'')::timestamp(3)';
CREATE OR REPLACE FUNCTION tsql.dateadd(text, double precision, timestamp) RETURNS timestamp
  LANGUAGE sql IMMUTABLE AS
  'SELECT $3 + trunc($2) * CASE lower($1)
     WHEN ''year'' THEN interval ''1 year'' WHEN ''yy'' THEN interval ''1 year'' WHEN ''yyyy'' THEN interval ''1 year''
     WHEN ''quarter'' THEN interval ''3 month'' WHEN ''qq'' THEN interval ''3 month''
     WHEN ''month'' THEN interval ''1 month'' WHEN ''mm'' THEN interval ''1 month'' WHEN ''m'' THEN interval ''1 month''
     WHEN ''week'' THEN interval ''7 day'' WHEN ''wk'' THEN interval ''7 day'' WHEN ''ww'' THEN interval ''7 day''
     WHEN ''hour'' THEN interval ''1 hour'' WHEN ''hh'' THEN interval ''1 hour''
     WHEN ''minute'' THEN interval ''1 minute'' WHEN ''mi'' THEN interval ''1 minute'' WHEN ''n'' THEN interval ''1 minute''
     WHEN ''second'' THEN interval ''1 second'' WHEN ''ss'' THEN interval ''1 second'' WHEN ''s'' THEN interval ''1 second''
     WHEN ''millisecond'' THEN interval ''1 millisecond'' WHEN ''ms'' THEN interval ''1 millisecond''
     ELSE interval ''1 day'' END';
CREATE OR REPLACE FUNCTION tsql.unit(text) RETURNS text LANGUAGE sql IMMUTABLE AS
  'SELECT CASE lower($1) WHEN ''yy'' THEN ''year'' WHEN ''yyyy'' THEN ''year'' WHEN ''qq'' THEN ''quarter''
     WHEN ''mm'' THEN ''month'' WHEN ''m'' THEN ''month'' WHEN ''dd'' THEN ''day'' WHEN ''d'' THEN ''day''
     WHEN ''wk'' THEN ''week'' WHEN ''ww'' THEN ''week'' WHEN ''hh'' THEN ''hour'' WHEN ''mi'' THEN ''minute''
     WHEN ''n'' THEN ''minute'' WHEN ''ss'' THEN ''second'' WHEN ''s'' THEN ''second'' WHEN ''ms'' THEN ''millisecond''
     WHEN ''dy'' THEN ''dayofyear'' WHEN ''y'' THEN ''dayofyear'' WHEN ''dw'' THEN ''weekday'' ELSE lower($1) END';
-- DATEDIFF counts the unit boundaries crossed between the two dates.
CREATE OR REPLACE FUNCTION tsql.datediff(text, timestamp, timestamp) RETURNS integer
  LANGUAGE sql IMMUTABLE AS
  'SELECT (CASE tsql.unit($1)
     WHEN ''year'' THEN extract(year FROM $3) - extract(year FROM $2)
     WHEN ''quarter'' THEN (extract(year FROM $3) - extract(year FROM $2)) * 4 + extract(quarter FROM $3) - extract(quarter FROM $2)
     WHEN ''month'' THEN (extract(year FROM $3) - extract(year FROM $2)) * 12 + extract(month FROM $3) - extract(month FROM $2)
     WHEN ''week'' THEN (date_trunc(''week'', $3 + interval ''1 day'')::date - date_trunc(''week'', $2 + interval ''1 day'')::date) / 7
     WHEN ''hour'' THEN (extract(epoch FROM date_trunc(''hour'', $3)) - extract(epoch FROM date_trunc(''hour'', $2))) / 3600
     WHEN ''minute'' THEN (extract(epoch FROM date_trunc(''minute'', $3)) - extract(epoch FROM date_trunc(''minute'', $2))) / 60
     WHEN ''second'' THEN extract(epoch FROM date_trunc(''second'', $3)) - extract(epoch FROM date_trunc(''second'', $2))
     WHEN ''millisecond'' THEN round((extract(epoch FROM $3) - extract(epoch FROM $2)) * 1000)
     ELSE $3::date - $2::date END)::integer';
CREATE OR REPLACE FUNCTION tsql.datepart(text, timestamp) RETURNS integer
  LANGUAGE sql IMMUTABLE AS
  'SELECT (CASE tsql.unit($1) WHEN ''weekday'' THEN extract(dow FROM $2) + 1 WHEN ''dayofyear'' THEN extract(doy FROM $2)
     WHEN ''millisecond'' THEN extract(milliseconds FROM $2)::integer % 1000
     ELSE date_part(tsql.unit($1), $2) END)::integer';
CREATE OR REPLACE FUNCTION tsql.year(timestamp) RETURNS integer LANGUAGE sql IMMUTABLE AS 'SELECT extract(year FROM $1)::integer';
CREATE OR REPLACE FUNCTION tsql.month(timestamp) RETURNS integer LANGUAGE sql IMMUTABLE AS 'SELECT extract(month FROM $1)::integer';
CREATE OR REPLACE FUNCTION tsql.day(timestamp) RETURNS integer LANGUAGE sql IMMUTABLE AS 'SELECT extract(day FROM $1)::integer';
CREATE OR REPLACE FUNCTION tsql.ts_plus(timestamp, integer) RETURNS timestamp LANGUAGE sql IMMUTABLE AS 'SELECT $1 + $2 * interval ''1 day''';
CREATE OR REPLACE FUNCTION tsql.ts_minus(timestamp, integer) RETURNS timestamp LANGUAGE sql IMMUTABLE AS 'SELECT $1 - $2 * interval ''1 day''';

-- SCOPE_IDENTITY: the value the last INSERT took from an identity column of this session, NULL before any.
CREATE OR REPLACE FUNCTION tsql.scope_identity() RETURNS numeric LANGUAGE plpgsql AS
  'BEGIN RETURN lastval(); EXCEPTION WHEN others THEN RETURN NULL; END';
-- TRY_CAST / TRY_CONVERT: NULL instead of an error.
CREATE OR REPLACE FUNCTION tsql.try_cast(text, anyelement) RETURNS anyelement LANGUAGE plpgsql AS
  'BEGIN EXECUTE format(''SELECT CAST(%L AS %s)'', $1, pg_typeof($2)) INTO $2; RETURN $2;
   EXCEPTION WHEN others THEN RETURN NULL; END';
-- COL_LENGTH('db..T','C'): bytes of a column, -1 for (max) and text, NULL when the column does not exist.
CREATE OR REPLACE FUNCTION tsql.col_length(text, text) RETURNS integer LANGUAGE sql STABLE AS
  'SELECT CASE WHEN a.attlen > 0 THEN a.attlen::integer ELSE -1 END FROM pg_attribute a
   WHERE a.attrelid = to_regclass(CASE WHEN $1 ~ ''\.'' THEN lower(split_part($1, ''.'', 1)) || ''.'' ELSE '''' END
                                  || lower(regexp_replace($1, ''^.*\.'', '''')))
     AND a.attname = lower($2) AND NOT a.attisdropped';

-- LIKE as in Turkish_CI_AS, with T-SQL [ ] character classes; the translator writes LIKE as ~~~ and NOT LIKE as !~~~.
CREATE OR REPLACE FUNCTION tsql.like(text, text) RETURNS boolean LANGUAGE sql IMMUTABLE AS
  'SELECT CASE WHEN strpos($2 COLLATE "tr-TR-x-icu", ''['') = 0 THEN $1 COLLATE "tr-TR-x-icu" ILIKE $2 ESCAPE ''''
     ELSE $1 COLLATE "tr-TR-x-icu" ~* (''^'' || replace(replace(regexp_replace($2 COLLATE "tr-TR-x-icu", ''([.*+?(){}|\\$])'', ''\\\1'', ''g''),
       ''%'', ''.*''), ''_'', ''.'') || ''$'') END';
CREATE OR REPLACE FUNCTION tsql.notlike(text, text) RETURNS boolean LANGUAGE sql IMMUTABLE AS 'SELECT NOT tsql.like($1, $2)';
CREATE OR REPLACE FUNCTION tsql.like(integer, text) RETURNS boolean LANGUAGE sql IMMUTABLE AS 'SELECT tsql.like($1::text, $2)';
CREATE OR REPLACE FUNCTION tsql.notlike(integer, text) RETURNS boolean LANGUAGE sql IMMUTABLE AS 'SELECT NOT tsql.like($1::text, $2)';

DO $$ BEGIN
  IF NOT EXISTS (SELECT 1 FROM pg_operator WHERE oprname = '~~~') THEN
    CREATE OPERATOR tsql.~~~ (LEFTARG = text, RIGHTARG = text, FUNCTION = tsql.like);
    CREATE OPERATOR tsql.!~~~ (LEFTARG = text, RIGHTARG = text, FUNCTION = tsql.notlike);
    CREATE OPERATOR tsql.~~~ (LEFTARG = integer, RIGHTARG = text, FUNCTION = tsql.like);
    CREATE OPERATOR tsql.!~~~ (LEFTARG = integer, RIGHTARG = text, FUNCTION = tsql.notlike);
  END IF;
  IF NOT EXISTS (SELECT 1 FROM pg_operator WHERE oprname = '+' AND oprnamespace = 'tsql'::regnamespace) THEN
    -- string + string concatenates; PostgreSQL's own typing picks it only for text operands
    CREATE OPERATOR tsql.+ (LEFTARG = text, RIGHTARG = text, FUNCTION = textcat);
    CREATE OPERATOR tsql.+ (LEFTARG = timestamp, RIGHTARG = integer, FUNCTION = tsql.ts_plus);
    CREATE OPERATOR tsql.- (LEFTARG = timestamp, RIGHTARG = integer, FUNCTION = tsql.ts_minus);
  END IF;
  IF NOT EXISTS (SELECT 1 FROM pg_proc WHERE proname = 'bool_eq_int') THEN
    CREATE FUNCTION tsql.bool_eq_int(boolean, integer) RETURNS boolean LANGUAGE sql IMMUTABLE AS 'SELECT $1 = ($2 <> 0)';
    CREATE FUNCTION tsql.int_eq_bool(integer, boolean) RETURNS boolean LANGUAGE sql IMMUTABLE AS 'SELECT $2 = ($1 <> 0)';
    CREATE FUNCTION tsql.bool_ne_int(boolean, integer) RETURNS boolean LANGUAGE sql IMMUTABLE AS 'SELECT $1 <> ($2 <> 0)';
    CREATE FUNCTION tsql.int_ne_bool(integer, boolean) RETURNS boolean LANGUAGE sql IMMUTABLE AS 'SELECT $2 <> ($1 <> 0)';
    -- bit compared with 0/1
    CREATE OPERATOR tsql.= (LEFTARG = boolean, RIGHTARG = integer, FUNCTION = tsql.bool_eq_int);
    CREATE OPERATOR tsql.= (LEFTARG = integer, RIGHTARG = boolean, FUNCTION = tsql.int_eq_bool);
    CREATE OPERATOR tsql.<> (LEFTARG = boolean, RIGHTARG = integer, FUNCTION = tsql.bool_ne_int);
    CREATE OPERATOR tsql.<> (LEFTARG = integer, RIGHTARG = boolean, FUNCTION = tsql.int_ne_bool);
  END IF;
  IF NOT EXISTS (SELECT 1 FROM pg_proc WHERE proname = 'text_eq_int') THEN
    -- nvarchar compared with int: the text is converted to int (error 245 when it is not a number)
    CREATE FUNCTION tsql.text_eq_int(text, integer) RETURNS boolean LANGUAGE sql IMMUTABLE AS 'SELECT $1::integer = $2';
    CREATE FUNCTION tsql.int_eq_text(integer, text) RETURNS boolean LANGUAGE sql IMMUTABLE AS 'SELECT $1 = $2::integer';
    CREATE FUNCTION tsql.text_ne_int(text, integer) RETURNS boolean LANGUAGE sql IMMUTABLE AS 'SELECT $1::integer <> $2';
    CREATE FUNCTION tsql.int_ne_text(integer, text) RETURNS boolean LANGUAGE sql IMMUTABLE AS 'SELECT $1 <> $2::integer';
    CREATE OPERATOR tsql.= (LEFTARG = text, RIGHTARG = integer, FUNCTION = tsql.text_eq_int);
    CREATE OPERATOR tsql.= (LEFTARG = integer, RIGHTARG = text, FUNCTION = tsql.int_eq_text);
    CREATE OPERATOR tsql.<> (LEFTARG = text, RIGHTARG = integer, FUNCTION = tsql.text_ne_int);
    CREATE OPERATOR tsql.<> (LEFTARG = integer, RIGHTARG = text, FUNCTION = tsql.int_ne_text);
  END IF;
  -- SUM(int) stays int as in SQL Server (PostgreSQL gives bigint)
  IF NOT EXISTS (SELECT 1 FROM pg_proc WHERE proname = 'sum' AND pronamespace = 'tsql'::regnamespace) THEN
    CREATE AGGREGATE tsql.sum(integer) (SFUNC = int4pl, STYPE = integer);
  END IF;
END $$;

-- 0/1 go into bit columns as in SQL Server (INSERT/UPDATE and DEFAULT 0).
UPDATE pg_cast SET castcontext = 'a' WHERE castsource = 'integer'::regtype AND casttarget = 'boolean'::regtype;
