' Stand-in for SQL Server speaking TDS over PostgreSQL: catalog of databases, tables and columns as spelled in T-SQL.
Imports Npgsql

Public Class CatColumn
    Public Spelling As String
    Public Lower As String
    Public Ordinal As Integer
    Public TsqlType As String
    Public IsIdentity As Boolean

    ''' <summary>"int", "num", "date" or "text": what a blank string literal turns into for this column.</summary>
    Public ReadOnly Property Category As String
        Get
            Dim t = TsqlType.ToLowerInvariant()
            Dim p = t.IndexOf("("c)
            If p >= 0 Then t = t.Substring(0, p)
            Select Case t.Trim()
                Case "int", "integer", "bigint", "smallint", "tinyint", "bit" : Return "int"
                Case "decimal", "numeric", "money", "smallmoney", "float", "real" : Return "num"
                Case "datetime", "datetime2", "smalldatetime", "date" : Return "date"
                Case Else : Return "text"
            End Select
        End Get
    End Property
End Class

Public Class CatTable
    Public Db As String
    Public Spelling As String
    Public Lower As String
    Public Columns As New List(Of CatColumn)

    Public Function Column(lowerName As String) As CatColumn
        Return Columns.FirstOrDefault(Function(c) c.Lower = lowerName)
    End Function

    Public ReadOnly Property IdentityColumn As CatColumn
        Get
            Return Columns.FirstOrDefault(Function(c) c.IsIdentity)
        End Get
    End Property
End Class

''' <summary>Shared by all sessions; persisted in public.tds_databases / public.tds_columns.</summary>
Public Class Catalog
    Private ReadOnly gate As New Object()
    Private databases As New Dictionary(Of String, String)   ' lower -> spelling
    Private tables As New Dictionary(Of String, CatTable)    ' "db.table" lower -> table

    ''' <summary>
    ''' The T-SQL functions here differ from SQL Server in places. DATEPART with wk or week gives
    ''' PostgreSQL's ISO week, not SQL Server's count of weeks from 1 January. DATEDIFF with wk or
    ''' qq falls to the ELSE branch and counts days. DATEADD rounds a fractional number for years,
    ''' quarters, months, weeks and days, where SQL Server truncates it. ISNUMERIC accepts only
    ''' plain signed decimals, so '1e5' or '$5' give 0 here and 1 in SQL Server. sys.databases
    ''' numbers databases in name order, so their ids shift when a database is added.
    ''' </summary>
    Public Shared ReadOnly Bootstrap As String = "
CREATE EXTENSION IF NOT EXISTS citext SCHEMA public;
CREATE TABLE IF NOT EXISTS public.tds_databases(name text PRIMARY KEY);
CREATE TABLE IF NOT EXISTS public.tds_columns(db text, tbl text, col text, ord int, tbl_spelling text, col_spelling text, tsql_type text, is_identity boolean, PRIMARY KEY(db, tbl, col));
CREATE SCHEMA IF NOT EXISTS sys;
CREATE OR REPLACE VIEW sys.databases AS SELECT d.name::public.citext AS name, (row_number() OVER (ORDER BY d.name))::int AS database_id FROM public.tds_databases d;
CREATE SCHEMA IF NOT EXISTS master;
INSERT INTO public.tds_databases VALUES ('master') ON CONFLICT DO NOTHING;
CREATE OR REPLACE FUNCTION public.tds_textcat(text, text) RETURNS text LANGUAGE sql IMMUTABLE AS 'SELECT $1 || $2';
DO $$ BEGIN
  IF NOT EXISTS (SELECT 1 FROM pg_operator WHERE oprname = '+' AND oprleft = 'text'::regtype AND oprright = 'text'::regtype) THEN
    CREATE OPERATOR public.+ (LEFTARG = text, RIGHTARG = text, FUNCTION = public.tds_textcat);
  END IF;
END $$;
CREATE OR REPLACE FUNCTION public.tds_isnull(anycompatible, anycompatible) RETURNS anycompatible LANGUAGE sql IMMUTABLE AS 'SELECT coalesce($1, $2)';
CREATE OR REPLACE FUNCTION public.tds_isnull(timestamp, integer) RETURNS timestamp LANGUAGE sql IMMUTABLE AS $f$SELECT coalesce($1, timestamp '1900-01-01' + $2 * interval '1 day')$f$;
CREATE OR REPLACE FUNCTION public.tds_isnull(integer, text) RETURNS integer LANGUAGE sql IMMUTABLE AS $f$SELECT coalesce($1, nullif(trim($2), '')::integer, 0)$f$;
CREATE OR REPLACE FUNCTION public.tds_len(text) RETURNS integer LANGUAGE sql IMMUTABLE AS 'SELECT length(rtrim($1))';
CREATE OR REPLACE FUNCTION public.tds_charindex(text, text) RETURNS integer LANGUAGE sql IMMUTABLE AS 'SELECT strpos($2, $1)';
CREATE OR REPLACE FUNCTION public.tds_datepart(text, timestamp) RETURNS integer LANGUAGE sql IMMUTABLE AS $f$
  SELECT CASE lower($1 COLLATE ""C"") WHEN 'yy' THEN extract(year FROM $2) WHEN 'yyyy' THEN extract(year FROM $2) WHEN 'year' THEN extract(year FROM $2)
    WHEN 'mm' THEN extract(month FROM $2) WHEN 'm' THEN extract(month FROM $2) WHEN 'month' THEN extract(month FROM $2)
    WHEN 'dd' THEN extract(day FROM $2) WHEN 'd' THEN extract(day FROM $2) WHEN 'day' THEN extract(day FROM $2)
    WHEN 'hh' THEN extract(hour FROM $2) WHEN 'hour' THEN extract(hour FROM $2) WHEN 'mi' THEN extract(minute FROM $2) WHEN 'n' THEN extract(minute FROM $2) WHEN 'minute' THEN extract(minute FROM $2)
    WHEN 'ss' THEN extract(second FROM $2)::int WHEN 's' THEN extract(second FROM $2)::int WHEN 'second' THEN extract(second FROM $2)::int
    WHEN 'dw' THEN extract(dow FROM $2) + 1 WHEN 'weekday' THEN extract(dow FROM $2) + 1 WHEN 'dy' THEN extract(doy FROM $2) WHEN 'dayofyear' THEN extract(doy FROM $2)
    WHEN 'wk' THEN extract(week FROM $2) WHEN 'week' THEN extract(week FROM $2) WHEN 'qq' THEN extract(quarter FROM $2) WHEN 'quarter' THEN extract(quarter FROM $2) END::integer $f$;
CREATE OR REPLACE FUNCTION public.tds_dateadd(text, double precision, timestamp) RETURNS timestamp LANGUAGE sql IMMUTABLE AS $f$
  SELECT CASE WHEN lower($1 COLLATE ""C"") IN ('yy','yyyy','year') THEN $3 + make_interval(years => $2::int) WHEN lower($1 COLLATE ""C"") IN ('mm','m','month') THEN $3 + make_interval(months => $2::int)
    WHEN lower($1 COLLATE ""C"") IN ('qq','q','quarter') THEN $3 + make_interval(months => 3 * $2::int) WHEN lower($1 COLLATE ""C"") IN ('wk','ww','week') THEN $3 + make_interval(weeks => $2::int)
    WHEN lower($1 COLLATE ""C"") IN ('hh','hour') THEN $3 + $2 * interval '1 hour' WHEN lower($1 COLLATE ""C"") IN ('mi','n','minute') THEN $3 + $2 * interval '1 minute'
    WHEN lower($1 COLLATE ""C"") IN ('ss','s','second') THEN $3 + $2 * interval '1 second' WHEN lower($1 COLLATE ""C"") IN ('ms','millisecond') THEN $3 + $2 * interval '1 millisecond'
    ELSE $3 + $2::int * interval '1 day' END $f$;
CREATE OR REPLACE FUNCTION public.tds_datediff(text, timestamp, timestamp) RETURNS integer LANGUAGE sql IMMUTABLE AS $f$
  SELECT CASE WHEN lower($1 COLLATE ""C"") IN ('yy','yyyy','year') THEN extract(year FROM $3) - extract(year FROM $2)
    WHEN lower($1 COLLATE ""C"") IN ('mm','m','month') THEN (extract(year FROM $3) - extract(year FROM $2)) * 12 + extract(month FROM $3) - extract(month FROM $2)
    WHEN lower($1 COLLATE ""C"") IN ('hh','hour') THEN floor(extract(epoch FROM date_trunc('hour', $3) - date_trunc('hour', $2)) / 3600)
    WHEN lower($1 COLLATE ""C"") IN ('mi','n','minute') THEN floor(extract(epoch FROM date_trunc('minute', $3) - date_trunc('minute', $2)) / 60)
    WHEN lower($1 COLLATE ""C"") IN ('ss','s','second') THEN floor(extract(epoch FROM date_trunc('second', $3) - date_trunc('second', $2)))
    ELSE $3::date - $2::date END::integer $f$;
CREATE OR REPLACE FUNCTION public.tds_isnumeric(text) RETURNS integer LANGUAGE sql IMMUTABLE AS $f$SELECT CASE WHEN $1 ~ '^\s*[-+]?([0-9]+\.?[0-9]*|\.[0-9]+)\s*$' THEN 1 ELSE 0 END$f$;
CREATE OR REPLACE FUNCTION public.tds_object_id(text) RETURNS integer LANGUAGE sql STABLE AS $f$SELECT to_regclass(regexp_replace(lower($1 COLLATE ""C""), '(\[|\]|\.dbo\.|^dbo\.)', '', 'g'))::oid::integer$f$;
DO $$ DECLARE s text; t text; BEGIN
  FOREACH s IN ARRAY ARRAY['text', 'character varying', 'public.citext'] LOOP
    FOREACH t IN ARRAY ARRAY['smallint', 'integer', 'bigint', 'numeric', 'double precision', 'real', 'timestamp', 'date', 'boolean', 'uuid'] LOOP
      IF NOT EXISTS (SELECT 1 FROM pg_cast WHERE castsource = s::regtype AND casttarget = t::regtype) THEN
        EXECUTE format('CREATE CAST (%s AS %s) WITH INOUT AS ASSIGNMENT', s, t);
      END IF;
    END LOOP;
  END LOOP;
EXCEPTION WHEN OTHERS THEN NULL;
END $$;
DO $$ BEGIN
  UPDATE pg_cast SET castcontext = 'a' WHERE castsource = 'int4'::regtype AND casttarget = 'bool'::regtype;
EXCEPTION WHEN OTHERS THEN NULL;
END $$;
"

    Public Sub Load(conn As NpgsqlConnection)
        Dim dbs As New Dictionary(Of String, String)
        Dim tbls As New Dictionary(Of String, CatTable)
        Using cmd As New NpgsqlCommand("SELECT name FROM public.tds_databases", conn)
            Using rd = cmd.ExecuteReader()
                While rd.Read()
                    dbs(rd.GetString(0).ToLowerInvariant()) = rd.GetString(0)
                End While
            End Using
        End Using
        Using cmd As New NpgsqlCommand("SELECT db, tbl, col, ord, tbl_spelling, col_spelling, tsql_type, is_identity FROM public.tds_columns ORDER BY db, tbl, ord", conn)
            Using rd = cmd.ExecuteReader()
                While rd.Read()
                    Dim key = rd.GetString(0) & "." & rd.GetString(1)
                    Dim t As CatTable = Nothing
                    If Not tbls.TryGetValue(key, t) Then
                        t = New CatTable With {.Db = rd.GetString(0), .Lower = rd.GetString(1), .Spelling = rd.GetString(4)}
                        tbls(key) = t
                    End If
                    t.Columns.Add(New CatColumn With {.Lower = rd.GetString(2), .Ordinal = rd.GetInt32(3), .Spelling = rd.GetString(5), .TsqlType = rd.GetString(6), .IsIdentity = rd.GetBoolean(7)})
                End While
            End Using
        End Using
        SyncLock gate
            databases = dbs
            tables = tbls
        End SyncLock
    End Sub

    Public Function DatabaseSpelling(name As String) As String
        SyncLock gate
            Dim s As String = Nothing
            If databases.TryGetValue(name.ToLowerInvariant(), s) Then Return s
            Return Nothing
        End SyncLock
    End Function

    Public Sub AddDatabase(name As String)
        SyncLock gate
            databases(name.ToLowerInvariant()) = name
        End SyncLock
    End Sub

    Public Sub RemoveDatabase(name As String)
        Dim l = name.ToLowerInvariant()
        SyncLock gate
            databases.Remove(l)
            For Each k In tables.Keys.Where(Function(x) x.StartsWith(l & ".")).ToList()
                tables.Remove(k)
            Next
        End SyncLock
    End Sub

    Public Function Table(db As String, tableLower As String) As CatTable
        SyncLock gate
            Dim t As CatTable = Nothing
            tables.TryGetValue(db.ToLowerInvariant() & "." & tableLower, t)
            Return t
        End SyncLock
    End Function

    Public Sub PutTable(t As CatTable)
        SyncLock gate
            tables(t.Db & "." & t.Lower) = t
        End SyncLock
    End Sub

    Public Sub RemoveTable(db As String, tableLower As String)
        SyncLock gate
            tables.Remove(db.ToLowerInvariant() & "." & tableLower)
        End SyncLock
    End Sub

    ''' <summary>A column of that name in any table of the database (first found), or of any database.</summary>
    Public Function FindColumn(db As String, colLower As String) As CatColumn
        SyncLock gate
            Dim dbl = db.ToLowerInvariant()
            Dim any As CatColumn = Nothing
            For Each t In tables.Values
                Dim c = t.Column(colLower)
                If c Is Nothing Then Continue For
                If t.Db = dbl Then Return c
                If any Is Nothing Then any = c
            Next
            Return any
        End SyncLock
    End Function
End Class
