-- What the program's SQL needs of SQL Server, defined once in PostgreSQL (its stand-in here).
-- Loaded by setup-db.sh into template1 and the program's database; safe to load again.
SET client_min_messages = warning;
CREATE SCHEMA IF NOT EXISTS dbo;
CREATE EXTENSION IF NOT EXISTS citext SCHEMA public;

-- CONVERT(DATETIME, x, 103): a day-first date, with or without a time ("2/01/2026 11:59:59 PM").
-- SQLHelper rewrites that form into a call of this function.
CREATE OR REPLACE FUNCTION dbo.convert_datetime_103(text) RETURNS timestamp
    LANGUAGE sql STABLE SET datestyle = 'ISO, DMY' AS 'SELECT $1::timestamp';

-- '+' joins strings; citext and varchar reach it through their implicit casts to text.
DO $$
BEGIN
    IF NOT EXISTS (SELECT 1 FROM pg_operator WHERE oprname = '+'
                   AND oprleft = 'text'::regtype AND oprright = 'text'::regtype) THEN
        CREATE OPERATOR public.+ (LEFTARG = text, RIGHTARG = text, FUNCTION = textcat);
    END IF;
END $$;
