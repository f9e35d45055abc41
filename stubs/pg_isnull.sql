-- Dialect help for the PostgreSQL stand-in: T-SQL's two-argument IsNull, as coalesce.
CREATE OR REPLACE FUNCTION isnull(anyelement, anyelement) RETURNS anyelement
    AS 'SELECT coalesce($1, $2)' LANGUAGE sql IMMUTABLE;
