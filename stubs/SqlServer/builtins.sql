-- Stands in for the SQL Server built-ins that PostgreSQL lacks and that the program's T-SQL calls,
-- as the SQL Server stand-in rewrites it (see TSql.vb). Loaded into every database before db/.

-- GETDATE(): the local date and time.
CREATE FUNCTION getdate() RETURNS timestamp LANGUAGE sql STABLE AS $$ SELECT localtimestamp(3) $$;

-- STR(n, length): n rounded to a whole number, right-aligned in length characters; asterisks
-- when it does not fit.
CREATE FUNCTION str(n numeric, len int) RETURNS text LANGUAGE sql IMMUTABLE AS $$
    SELECT CASE WHEN length(round(n)::text) > len THEN repeat('*', len) ELSE lpad(round(n)::text, len) END
$$;

-- CONVERT(VARCHAR(n), d, style): the date styles the program uses. The stand-in cuts the text to n.
CREATE FUNCTION convert_style(d timestamp, style int) RETURNS text LANGUAGE sql IMMUTABLE AS $$
    SELECT CASE style
        WHEN 0 THEN to_char(d, 'Mon ') || lpad(to_char(d, 'FMDD'), 2) || to_char(d, ' YYYY ')
                    || lpad(to_char(d, 'FMHH12'), 2) || to_char(d, ':MIAM')
        WHEN 13 THEN to_char(d, 'DD Mon YYYY HH24:MI:SS:MS')
        WHEN 103 THEN to_char(d, 'DD/MM/YYYY')
        WHEN 114 THEN to_char(d, 'HH24:MI:SS:MS')
        WHEN 120 THEN to_char(d, 'YYYY-MM-DD HH24:MI:SS')
    END
$$;
-- A style does not change text converted to text.
CREATE FUNCTION convert_style(d text, style int) RETURNS text LANGUAGE sql IMMUTABLE AS $$ SELECT d $$;

-- LIKE on a whole-number column compares its text (the stand-in turns LIKE into ILIKE, for
-- SQL Server's case-insensitive comparison).
CREATE FUNCTION int_ilike(n int, pattern text) RETURNS boolean LANGUAGE sql IMMUTABLE AS $$ SELECT n::text ILIKE pattern $$;
CREATE FUNCTION int_not_ilike(n int, pattern text) RETURNS boolean LANGUAGE sql IMMUTABLE AS $$ SELECT n::text NOT ILIKE pattern $$;
CREATE OPERATOR ~~* (LEFTARG = int, RIGHTARG = text, FUNCTION = int_ilike);
CREATE OPERATOR !~~* (LEFTARG = int, RIGHTARG = text, FUNCTION = int_not_ilike);
