' Schema.vb - SQL Server stand-in (stubs/SqlServer): creates a missing PostgreSQL database from its T-SQL
' script (db/<Database>.sql, batches separated by GO lines) through the same rewriter: CREATE TABLE,
' views, scalar and inline table-valued functions, triggers, seed rows. Before the script it creates
' the T-SQL built-ins PostgreSQL lacks (Prelude). Column names with their T-SQL casing go to the table
' tsql_names, from which the stand-in names the columns of SELECT *.

Public Class Schema
  ''' <summary>PostgreSQL objects standing for T-SQL built-ins and implicit conversions.</summary>
  Private Const Prelude As String = "
CREATE EXTENSION IF NOT EXISTS citext;
-- bit columns are boolean; SQL Server assigns 0/1 to them
UPDATE pg_cast SET castcontext = 'a' WHERE castsource = 'integer'::regtype AND casttarget = 'boolean'::regtype;
CREATE FUNCTION ts_booleq(boolean, integer) RETURNS boolean LANGUAGE sql IMMUTABLE STRICT AS 'SELECT $1 = ($2 <> 0)';
CREATE FUNCTION ts_boolne(boolean, integer) RETURNS boolean LANGUAGE sql IMMUTABLE STRICT AS 'SELECT $1 <> ($2 <> 0)';
CREATE OPERATOR = (LEFTARG = boolean, RIGHTARG = integer, FUNCTION = ts_booleq);
CREATE OPERATOR <> (LEFTARG = boolean, RIGHTARG = integer, FUNCTION = ts_boolne);
-- string concatenation with +
CREATE FUNCTION ts_concat(text, text) RETURNS text LANGUAGE sql IMMUTABLE STRICT AS 'SELECT $1 || $2';
CREATE OPERATOR + (LEFTARG = text, RIGHTARG = text, FUNCTION = ts_concat);
-- ISNULL (a PostgreSQL keyword, hence the name), also ISNULL(datetime, '') and ISNULL(bit, 0)
CREATE FUNCTION ts_isnull(anycompatible, anycompatible) RETURNS anycompatible LANGUAGE sql IMMUTABLE AS 'SELECT COALESCE($1, $2)';
CREATE FUNCTION ts_isnull(timestamp, text) RETURNS timestamp LANGUAGE sql IMMUTABLE AS
  $$SELECT COALESCE($1, CASE WHEN $2 = '' THEN timestamp '1900-01-01' ELSE $2::timestamp END)$$;
CREATE FUNCTION ts_isnull(boolean, integer) RETURNS boolean LANGUAGE sql IMMUTABLE AS 'SELECT COALESCE($1, $2 <> 0)';
-- CONVERT with a style
CREATE FUNCTION ts_convert_text(timestamp, integer) RETURNS text LANGUAGE sql IMMUTABLE AS
  $$SELECT to_char($1, CASE $2 WHEN 101 THEN 'MM/DD/YYYY' WHEN 102 THEN 'YYYY.MM.DD' WHEN 103 THEN 'DD/MM/YYYY'
    WHEN 104 THEN 'DD.MM.YYYY' WHEN 105 THEN 'DD-MM-YYYY' WHEN 108 THEN 'HH24:MI:SS' WHEN 110 THEN 'MM-DD-YYYY'
    WHEN 111 THEN 'YYYY/MM/DD' WHEN 112 THEN 'YYYYMMDD' WHEN 120 THEN 'YYYY-MM-DD HH24:MI:SS'
    WHEN 121 THEN 'YYYY-MM-DD HH24:MI:SS.MS' WHEN 126 THEN 'YYYY-MM-DD""T""HH24:MI:SS.MS' ELSE 'Mon DD YYYY HH12:MIAM' END)$$;
CREATE FUNCTION ts_convert_text(numeric, integer) RETURNS text LANGUAGE sql IMMUTABLE AS 'SELECT $1::text';
CREATE FUNCTION ts_convert_text(text, integer) RETURNS text LANGUAGE sql IMMUTABLE AS 'SELECT $1';
CREATE FUNCTION ts_to_datetime(timestamp, integer) RETURNS timestamp LANGUAGE sql IMMUTABLE AS 'SELECT $1';
CREATE FUNCTION ts_to_datetime(text, integer) RETURNS timestamp LANGUAGE sql IMMUTABLE AS
  $$SELECT CASE WHEN trim($1) = '' THEN timestamp '1900-01-01'
    WHEN $2 IN (101, 110) THEN to_timestamp($1, 'MM/DD/YYYY HH24:MI:SS')::timestamp
    WHEN $2 IN (103, 104, 105) THEN to_timestamp($1, 'DD/MM/YYYY HH24:MI:SS')::timestamp
    WHEN $2 IN (102, 111) THEN to_timestamp($1, 'YYYY/MM/DD HH24:MI:SS')::timestamp
    ELSE $1::timestamp END$$;
-- dates
-- rounded to 1/300 s as a SQL Server datetime is, so a value read and sent back compares equal
CREATE FUNCTION getdate() RETURNS timestamp LANGUAGE sql STABLE AS
  $$SELECT (timestamp 'epoch' + round(extract(epoch FROM localtimestamp) * 300) / 300 * interval '1 second')::timestamp(3)$$;
CREATE FUNCTION year(timestamp) RETURNS integer LANGUAGE sql IMMUTABLE AS 'SELECT extract(year FROM $1)::integer';
CREATE FUNCTION month(timestamp) RETURNS integer LANGUAGE sql IMMUTABLE AS 'SELECT extract(month FROM $1)::integer';
CREATE FUNCTION day(timestamp) RETURNS integer LANGUAGE sql IMMUTABLE AS 'SELECT extract(day FROM $1)::integer';
CREATE FUNCTION ts_datepart_name(text) RETURNS text LANGUAGE sql IMMUTABLE AS
  $$SELECT CASE lower($1) WHEN 'yy' THEN 'year' WHEN 'yyyy' THEN 'year' WHEN 'qq' THEN 'quarter' WHEN 'q' THEN 'quarter'
    WHEN 'mm' THEN 'month' WHEN 'm' THEN 'month' WHEN 'dayofyear' THEN 'doy' WHEN 'dy' THEN 'doy' WHEN 'y' THEN 'doy'
    WHEN 'dd' THEN 'day' WHEN 'd' THEN 'day' WHEN 'wk' THEN 'week' WHEN 'ww' THEN 'week' WHEN 'hh' THEN 'hour'
    WHEN 'mi' THEN 'minute' WHEN 'n' THEN 'minute' WHEN 'ss' THEN 'second' WHEN 's' THEN 'second'
    WHEN 'ms' THEN 'millisecond' WHEN 'dw' THEN 'weekday' ELSE lower($1) END$$;
CREATE FUNCTION datepart(text, timestamp) RETURNS integer LANGUAGE sql IMMUTABLE AS
  $$SELECT CASE ts_datepart_name($1) WHEN 'weekday' THEN extract(dow FROM $2)::integer + 1
    WHEN 'millisecond' THEN (extract(milliseconds FROM $2)::integer % 1000)
    ELSE floor(date_part(ts_datepart_name($1), $2))::integer END$$;
CREATE FUNCTION datename(text, timestamp) RETURNS text LANGUAGE sql IMMUTABLE AS
  $$SELECT CASE ts_datepart_name($1) WHEN 'month' THEN to_char($2, 'FMMonth') WHEN 'weekday' THEN to_char($2, 'FMDay')
    ELSE datepart($1, $2)::text END$$;
CREATE FUNCTION dateadd(text, integer, timestamp) RETURNS timestamp LANGUAGE sql IMMUTABLE AS
  $$SELECT $3 + CASE ts_datepart_name($1) WHEN 'year' THEN make_interval(years => $2) WHEN 'quarter' THEN make_interval(months => 3 * $2)
    WHEN 'month' THEN make_interval(months => $2) WHEN 'week' THEN make_interval(weeks => $2)
    WHEN 'hour' THEN make_interval(hours => $2) WHEN 'minute' THEN make_interval(mins => $2)
    WHEN 'second' THEN make_interval(secs => $2) WHEN 'millisecond' THEN make_interval(secs => $2 / 1000.0)
    ELSE make_interval(days => $2) END$$;
CREATE FUNCTION datediff(text, timestamp, timestamp) RETURNS integer LANGUAGE sql IMMUTABLE AS
  $$SELECT CASE ts_datepart_name($1)
    WHEN 'year' THEN extract(year FROM $3)::integer - extract(year FROM $2)::integer
    WHEN 'quarter' THEN (extract(year FROM $3)::integer * 4 + extract(quarter FROM $3)::integer) - (extract(year FROM $2)::integer * 4 + extract(quarter FROM $2)::integer)
    WHEN 'month' THEN (extract(year FROM $3)::integer * 12 + extract(month FROM $3)::integer) - (extract(year FROM $2)::integer * 12 + extract(month FROM $2)::integer)
    WHEN 'week' THEN ((date_trunc('day', $3)::date - extract(dow FROM $3)::integer) - (date_trunc('day', $2)::date - extract(dow FROM $2)::integer)) / 7
    WHEN 'hour' THEN floor((extract(epoch FROM date_trunc('hour', $3)) - extract(epoch FROM date_trunc('hour', $2))) / 3600)::integer
    WHEN 'minute' THEN floor((extract(epoch FROM date_trunc('minute', $3)) - extract(epoch FROM date_trunc('minute', $2))) / 60)::integer
    WHEN 'second' THEN floor(extract(epoch FROM date_trunc('second', $3)) - extract(epoch FROM date_trunc('second', $2)))::integer
    WHEN 'millisecond' THEN floor((extract(epoch FROM $3) - extract(epoch FROM $2)) * 1000)::integer
    ELSE $3::date - $2::date END$$;
-- strings
CREATE FUNCTION len(text) RETURNS integer LANGUAGE sql IMMUTABLE AS 'SELECT length(rtrim($1))';
CREATE FUNCTION charindex(text, text) RETURNS integer LANGUAGE sql IMMUTABLE AS 'SELECT strpos($2, $1)';
CREATE FUNCTION string_split(text, text) RETURNS TABLE(value text) LANGUAGE sql IMMUTABLE AS 'SELECT unnest(string_to_array($1, $2))';
CREATE TABLE tsql_names (lname text PRIMARY KEY, name text NOT NULL);
"

  ''' <summary>Creates database dbName from scriptPath when PostgreSQL does not have it yet.</summary>
  Public Shared Sub Ensure(pgBase As String, dbName As String, scriptPath As String)
    Dim pgName = dbName.ToLowerInvariant()
    Using admin As New NpgsqlConnection(pgBase & ";Database=postgres")
      admin.Open()
      Using cmd As New NpgsqlCommand("SELECT count(*) FROM pg_database WHERE datname = $1", admin)
        cmd.Parameters.Add(New NpgsqlParameter With {.Value = pgName})
        If CLng(cmd.ExecuteScalar()) > 0 Then Return
      End Using
      Console.WriteLine("creating database " & pgName & " from " & scriptPath)
      Exec(admin, "CREATE DATABASE " & pgName & " TEMPLATE template0 ENCODING 'UTF8'")
      Try
        Using db As New NpgsqlConnection(pgBase & ";Database=" & pgName)
          db.Open()
          Exec(db, Prelude)
          db.ReloadTypes()   ' Npgsql keeps the types per connection string: make it see citext
          For Each batch In Text.RegularExpressions.Regex.Split(File.ReadAllText(scriptPath), "^\s*GO\s*$", Text.RegularExpressions.RegexOptions.Multiline Or Text.RegularExpressions.RegexOptions.IgnoreCase)
            For Each stmt In Rewriter.SplitStatements(Rewriter.Tokenize(batch))
              Try
                RunScriptStatement(db, stmt)
              Catch ex As Exception
                Throw New Exception(ex.Message & vbLf & "  in: " & Rewriter.Emit(stmt), ex)
              End Try
            Next
          Next
        End Using
      Catch
        NpgsqlConnection.ClearAllPools()
        Exec(admin, "DROP DATABASE " & pgName)
        Throw
      End Try
    End Using
  End Sub

  ''' <summary>The T-SQL casing of the database's column names (lower case name to name).</summary>
  Public Shared Function LoadNames(db As NpgsqlConnection) As Dictionary(Of String, String)
    Dim d As New Dictionary(Of String, String)
    Using cmd As New NpgsqlCommand("SELECT lname, name FROM tsql_names", db)
      Try
        Using rd = cmd.ExecuteReader()
          While rd.Read()
            d(rd.GetString(0)) = rd.GetString(1)
          End While
        End Using
      Catch ex As PostgresException   ' a database the stand-in did not create
      End Try
    End Using
    Return d
  End Function

  Private Shared Sub Exec(db As NpgsqlConnection, sql As String)
    Using cmd As New NpgsqlCommand(sql, db)
      cmd.ExecuteNonQuery()
    End Using
  End Sub

  Private Shared Sub AddNames(db As NpgsqlConnection, names As IEnumerable(Of String))
    For Each n In names
      If String.IsNullOrEmpty(n) Then Continue For
      ' Only one row is kept per lower-case name, because of ON CONFLICT DO NOTHING, so the first
      ' casing seen wins across all tables. If two tables spell a column Id and ID, SELECT * names
      ' both with the first spelling, whereas SQL Server reports each table's own.
      Using cmd As New NpgsqlCommand("INSERT INTO tsql_names VALUES (lower($1), $1) ON CONFLICT DO NOTHING", db)
        cmd.Parameters.Add(New NpgsqlParameter With {.Value = n})
        cmd.ExecuteNonQuery()
      End Using
    Next
  End Sub

  Private Shared Function Name(toks As List(Of Tok)) As String
    Return Rewriter.Emit(Rewriter.Transform(toks))
  End Function

  Private Shared Sub RunScriptStatement(db As NpgsqlConnection, toks As List(Of Tok))
    ' SET statements are skipped, so session options a script sets (NOCOUNT, ANSI_NULLS,
    ' IDENTITY_INSERT and the like) have no effect here.
    If toks(0).Is("SET", "USE", "PRINT") Then Return
    If toks(0).Is("CREATE") Then
      Dim what = toks.FindIndex(1, Function(t) t.Is("TABLE", "VIEW", "FUNCTION", "TRIGGER", "INDEX"))
      Select Case toks(what).Text.ToUpperInvariant()
        Case "TABLE" : CreateTable(db, toks)
        Case "VIEW"
          Dim asAt = toks.FindIndex(what, Function(t) t.Is("AS"))
          Dim body = toks.GetRange(asAt + 1, toks.Count - asAt - 1)
          Exec(db, "CREATE VIEW " & Name(toks.GetRange(what + 1, asAt - what - 1)) & " AS " & Rewriter.Translate(body).Sql)
          AddNames(db, Rewriter.ResultNames(body))
        Case "FUNCTION" : CreateFunction(db, toks, what)
        Case "TRIGGER" : CreateTrigger(db, toks, what)
        Case Else   ' INDEX: PostgreSQL names it; CLUSTERED etc. have no meaning there
          Dim onAt = toks.FindIndex(what, Function(t) t.Is("ON"))
          Dim close = Rewriter.Closing(toks, toks.FindIndex(onAt, Function(t) t.Is("(")))
          Dim cols = toks.GetRange(onAt + 1, close - onAt)
          Exec(db, "CREATE " & If(toks.Take(what).Any(Function(t) t.Is("UNIQUE")), "UNIQUE ", "") & "INDEX ON " & Name(cols))
      End Select
      Return
    End If
    Dim st = Rewriter.Translate(toks)
    If st.Params.Count > 0 Then Throw New FormatException("Variables are not supported in the schema scripts.")
    Exec(db, st.Sql)
  End Sub

  ''' <summary>CREATE TABLE: column types mapped, IDENTITY as an identity column, index options dropped.</summary>
  Private Shared Sub CreateTable(db As NpgsqlConnection, toks As List(Of Tok))
    Dim open = toks.FindIndex(Function(t) t.Is("("))
    Dim close = Rewriter.Closing(toks, open)
    Dim parts As New List(Of String)
    Dim columns As New List(Of String)
    For Each el In Rewriter.SplitCommas(toks.GetRange(open + 1, close - open - 1))
      Dim keep As New List(Of Tok)
      Dim k = 0
      Dim isColumn = Not el(0).Is("CONSTRAINT", "PRIMARY", "UNIQUE", "FOREIGN", "CHECK", "INDEX")
      Dim head = ""
      If isColumn Then
        columns.Add(el(0).Raw)
        Dim typeEnd = If(el.Count > 2 AndAlso el(2).Is("("), Rewriter.Closing(el, 2), 1)
        head = el(0).Text & " " & Rewriter.MapType(el.GetRange(1, typeEnd), True) & " "
        k = typeEnd + 1
      End If
      While k < el.Count
        Dim t = el(k)
        ' COLLATE clauses are dropped and string columns are citext. A column declared with a
        ' case-sensitive collation still compares ignoring case here, unlike in SQL Server.
        If t.Is("CONSTRAINT", "COLLATE") Then
          k += 2
          Continue While
        ElseIf t.Is("CLUSTERED", "NONCLUSTERED", "ROWGUIDCOL", "ASC", "DESC") Then
          k += 1
          Continue While
        ElseIf t.Is("WITH") AndAlso k + 1 < el.Count AndAlso el(k + 1).Is("(") Then
          k = Rewriter.Closing(el, k + 1) + 1
          Continue While
        ElseIf t.Is("ON") AndAlso Not (k + 1 < el.Count AndAlso el(k + 1).Is("DELETE", "UPDATE")) Then
          k += 2
          Continue While
        ElseIf t.Is("IDENTITY") Then
          Dim seed = "1", inc = "1"
          If k + 1 < el.Count AndAlso el(k + 1).Is("(") Then
            Dim c = Rewriter.Closing(el, k + 1)
            Dim args = Rewriter.SplitCommas(el.GetRange(k + 2, c - k - 2))
            seed = Rewriter.Emit(args(0))
            If args.Count > 1 Then inc = Rewriter.Emit(args(1))
            k = c
          End If
          ' BY DEFAULT lets an INSERT give the column an explicit value at any time, where SQL
          ' Server needs SET IDENTITY_INSERT ON. SQL Server also moves the identity past a larger
          ' explicit value, but the PostgreSQL sequence does not advance, so a later generated
          ' value can repeat one inserted by hand.
          keep.AddRange(Rewriter.Tokenize("GENERATED BY DEFAULT AS IDENTITY (START WITH " & seed & " INCREMENT BY " & inc & ")"))
        Else
          keep.Add(t)
        End If
        k += 1
      End While
      parts.Add(head & Rewriter.Emit(Rewriter.Transform(keep)))
    Next
    Exec(db, "CREATE TABLE " & Name(toks.GetRange(2, open - 2)) & " (" & String.Join(", ", parts) & ")")
    AddNames(db, columns)
  End Sub

  ''' <summary>Scalar function (BEGIN RETURN expr END) or inline table-valued function (RETURN select),
  ''' both as LANGUAGE sql functions; the output columns of the latter are read off a probe view.</summary>
  Private Shared Sub CreateFunction(db As NpgsqlConnection, toks As List(Of Tok), what As Integer)
    Dim open = toks.FindIndex(what, Function(t) t.Is("("))
    Dim close = Rewriter.Closing(toks, open)
    Dim fname = Name(toks.GetRange(what + 1, open - what - 1))
    Dim paramNames As New List(Of String), paramTypes As New List(Of String)
    If close > open + 1 Then
      For Each p In Rewriter.SplitCommas(toks.GetRange(open + 1, close - open - 1))
        paramNames.Add(p(0).Text)
        Dim typeEnd = If(p.Count > 2 AndAlso p(2).Is("("), Rewriter.Closing(p, 2), 1)
        ' Parameters take the column mapping, so string parameters are unbounded citext. SQL
        ' Server cuts an argument to the declared length, e.g. 'abcdef' passed to an nvarchar(3)
        ' parameter arrives as 'abc'; here it arrives whole.
        paramTypes.Add(Rewriter.MapType(p.GetRange(1, typeEnd), True))
      Next
    End If
    Dim returnsAt = close + 1
    Dim asAt = toks.FindIndex(returnsAt, Function(t) t.Is("AS"))
    Dim retAt = toks.FindIndex(asAt, Function(t) t.Is("RETURN"))
    Dim signature = "CREATE FUNCTION " & fname & "(" & String.Join(", ", paramTypes) & ") RETURNS "
    If toks(returnsAt + 1).Is("TABLE") Then
      Dim body = toks.GetRange(retAt + 1, toks.Count - retAt - 1)
      If body(0).Is("(") AndAlso Rewriter.Closing(body, 0) = body.Count - 1 Then body = body.GetRange(1, body.Count - 2)
      Dim st = Rewriter.Translate(body, paramNames)
      Dim probe = Text.RegularExpressions.Regex.Replace(st.Sql, "\$(\d+)", Function(m) "CAST(NULL AS " & paramTypes(CInt(m.Groups(1).Value) - 1) & ")")
      Exec(db, "CREATE TEMP VIEW ts_probe AS " & probe)
      Dim cols As New List(Of String)
      Using cmd As New NpgsqlCommand("SELECT quote_ident(attname) || ' ' || format_type(atttypid, atttypmod) FROM pg_attribute WHERE attrelid = 'ts_probe'::regclass AND attnum > 0 ORDER BY attnum", db)
        Using rd = cmd.ExecuteReader()
          While rd.Read()
            cols.Add(rd.GetString(0))
          End While
        End Using
      End Using
      Exec(db, "DROP VIEW ts_probe")
      Exec(db, signature & "TABLE(" & String.Join(", ", cols) & ") LANGUAGE sql STABLE AS $ts$ " & st.Sql & " $ts$")
      AddNames(db, Rewriter.ResultNames(body))
    Else
      Dim endAt = toks.FindLastIndex(Function(t) t.Is("END"))
      If Not toks(asAt + 1).Is("BEGIN") OrElse Not toks(asAt + 2).Is("RETURN") Then
        Throw New FormatException("Only scalar functions of the form AS BEGIN RETURN ... END are supported.")
      End If
      Dim st = Rewriter.Translate(toks.GetRange(retAt + 1, endAt - retAt - 1), paramNames)
      ' The return type is mapped the same way, so a scalar function's string result is not cut to
      ' its declared length as it is in SQL Server.
      Exec(db, signature & Rewriter.MapType(toks.GetRange(returnsAt + 1, asAt - returnsAt - 1), True) &
               " LANGUAGE sql STABLE AS $ts$ SELECT " & st.Sql & " $ts$")
    End If
  End Sub

  ''' <summary>Trigger with a body of plain statements over inserted/deleted: one statement-level
  ''' PostgreSQL trigger per event, with transition tables of those names.</summary>
  Private Shared Sub CreateTrigger(db As NpgsqlConnection, toks As List(Of Tok), what As Integer)
    Dim onAt = toks.FindIndex(what, Function(t) t.Is("ON"))
    Dim forAt = toks.FindIndex(onAt, Function(t) t.Is("AFTER", "FOR"))
    Dim asAt = toks.FindIndex(forAt, Function(t) t.Is("AS"))
    Dim trigger = Name(toks.GetRange(what + 1, onAt - what - 1)).Trim(""""c)
    Dim table = Name(toks.GetRange(onAt + 1, forAt - onAt - 1))
    Dim body = toks.GetRange(asAt + 1, toks.Count - asAt - 1)
    If body(0).Is("BEGIN") AndAlso body(body.Count - 1).Is("END") Then body = body.GetRange(1, body.Count - 2)
    Dim stmts = Rewriter.SplitStatements(body).Where(Function(s) Not s(0).Is("SET")).Select(Function(s) Rewriter.Translate(s).Sql).ToList()
    For Each ev In toks.GetRange(forAt + 1, asAt - forAt - 1).Where(Function(t) t.Is("INSERT", "UPDATE", "DELETE"))
      Dim e = ev.Text.ToUpperInvariant()
      Dim fn = trigger & "_" & e.ToLowerInvariant()
      Dim missing = If(e = "INSERT", "deleted", If(e = "DELETE", "inserted", Nothing))
      Dim present = If(e = "INSERT", "inserted", "deleted")
      Dim code As New StringBuilder
      For Each s In stmts
        If missing IsNot Nothing AndAlso Text.RegularExpressions.Regex.IsMatch(s, "\b" & missing & "\b", Text.RegularExpressions.RegexOptions.IgnoreCase) Then
          code.Append("WITH " & missing & " AS (SELECT * FROM " & present & " LIMIT 0) ")
        End If
        code.Append(s & "; ")
      Next
      Exec(db, "CREATE FUNCTION " & fn & "() RETURNS trigger LANGUAGE plpgsql AS $ts$ BEGIN " & code.ToString() & "RETURN NULL; END $ts$")
      Dim refs = If(e = "INSERT", "NEW TABLE AS inserted", If(e = "DELETE", "OLD TABLE AS deleted", "NEW TABLE AS inserted OLD TABLE AS deleted"))
      Exec(db, "CREATE TRIGGER " & fn & " AFTER " & e & " ON " & table & " REFERENCING " & refs & " FOR EACH STATEMENT EXECUTE FUNCTION " & fn & "()")
    Next
  End Sub
End Class
