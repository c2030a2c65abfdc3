-- Part of the SQL Server stand-in: T-SQL's string concatenation with + (u.nom +' '+ u.cognoms).
create function tsql_concat(text, text) returns text language sql immutable as 'select $1 || $2';
create operator + (leftarg = text, rightarg = text, function = tsql_concat);
