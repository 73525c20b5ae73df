' Rewriter.vb - SQL Server stand-in (stubs/SqlServer): a small T-SQL to PostgreSQL rewriter, token
' based, covering the dialect the program's SQL and the db/*.sql scripts use. Identifiers are left
' unquoted so that PostgreSQL folds them as SQL Server ignores their case; the result column names
' the client sees come from the T-SQL select list (ResultNames). T-SQL built-ins that PostgreSQL
' lacks are functions/operators that Schema.Prelude creates in each database.

Public Enum TokKind
  Word
  Quoted
  Str
  Num
  Param
  Op
End Enum

Public Class Tok
  Public Kind As TokKind
  Public Text As String    ' text written to PostgreSQL
  Public Raw As String     ' name as written in T-SQL (brackets removed)

  Public Sub New(kind As TokKind, text As String, Optional raw As String = Nothing)
    Me.Kind = kind
    Me.Text = text
    Me.Raw = If(raw, text)
  End Sub

  Public Function [Is](ParamArray words As String()) As Boolean
    If Kind <> TokKind.Word AndAlso Kind <> TokKind.Op Then Return False
    For Each w In words
      If String.Equals(Text, w, StringComparison.OrdinalIgnoreCase) Then Return True
    Next
    Return False
  End Function

  Public ReadOnly Property IsName As Boolean
    Get
      Return Kind = TokKind.Word OrElse Kind = TokKind.Quoted
    End Get
  End Property
End Class

''' <summary>One T-SQL statement turned into PostgreSQL.</summary>
Public Class PgStatement
  Public Sql As String
  Public Kind As String                             ' first keyword: SELECT, INSERT, UPDATE, DELETE, SET, ...
  Public Params As New List(Of String)              ' T-SQL parameter names of $1..$n; "@@IDENTITY" = SCOPE_IDENTITY()
  Public Names As List(Of String)                   ' result column names of a SELECT (Nothing = a * item)
  Public InsertTable As String                      ' PostgreSQL name of an INSERT's table
End Class

Public Class Rewriter
  ' Words that end a select list.
  Private Shared ReadOnly SelectEnd As String() = {"FROM", "INTO", "WHERE", "GROUP", "ORDER", "HAVING", "UNION", "EXCEPT", "INTERSECT", "OPTION"}

#Region "Tokens"
  Public Shared Function Tokenize(sql As String) As List(Of Tok)
    Dim l As New List(Of Tok)
    Dim i = 0, n = sql.Length
    While i < n
      Dim c = sql(i)
      If Char.IsWhiteSpace(c) Then
        i += 1
      ElseIf c = "-"c AndAlso i + 1 < n AndAlso sql(i + 1) = "-"c Then
        While i < n AndAlso sql(i) <> vbLf
          i += 1
        End While
      ElseIf c = "/"c AndAlso i + 1 < n AndAlso sql(i + 1) = "*"c Then
        Dim e = sql.IndexOf("*/", i + 2, StringComparison.Ordinal)
        i = If(e < 0, n, e + 2)
      ElseIf c = "'"c OrElse ((c = "N"c OrElse c = "n"c) AndAlso i + 1 < n AndAlso sql(i + 1) = "'"c) Then
        Dim start = If(c = "'"c, i, i + 1)
        Dim j = start + 1
        Do While j < n
          If sql(j) = "'"c Then
            If j + 1 < n AndAlso sql(j + 1) = "'"c Then j += 2 : Continue Do
            Exit Do
          End If
          j += 1
        Loop
        l.Add(New Tok(TokKind.Str, sql.Substring(start, Math.Min(j, n - 1) - start + 1)))
        i = j + 1
      ElseIf c = "["c OrElse c = """"c Then
        Dim close = If(c = "["c, "]"c, """"c)
        Dim sb As New StringBuilder
        Dim j = i + 1
        While j < n
          If sql(j) = close Then
            If j + 1 < n AndAlso sql(j + 1) = close Then sb.Append(close) : j += 2 : Continue While
            Exit While
          End If
          sb.Append(sql(j))
          j += 1
        End While
        l.Add(New Tok(TokKind.Quoted, QuoteName(sb.ToString()), sb.ToString()))
        i = j + 1
      ElseIf c = "@"c Then
        Dim j = i + 1
        While j < n AndAlso (Char.IsLetterOrDigit(sql(j)) OrElse sql(j) = "_"c OrElse sql(j) = "@"c OrElse sql(j) = "#"c OrElse sql(j) = "$"c)
          j += 1
        End While
        l.Add(New Tok(TokKind.Param, sql.Substring(i, j - i)))
        i = j
      ElseIf Char.IsLetter(c) OrElse c = "_"c OrElse c = "#"c Then
        Dim j = i + 1
        While j < n AndAlso (Char.IsLetterOrDigit(sql(j)) OrElse sql(j) = "_"c OrElse sql(j) = "#"c OrElse sql(j) = "$"c)
          j += 1
        End While
        l.Add(New Tok(TokKind.Word, sql.Substring(i, j - i)))
        i = j
      ElseIf Char.IsDigit(c) OrElse (c = "."c AndAlso i + 1 < n AndAlso Char.IsDigit(sql(i + 1))) Then
        Dim j = i + 1
        While j < n AndAlso (Char.IsDigit(sql(j)) OrElse sql(j) = "."c OrElse
                             ((sql(j) = "e"c OrElse sql(j) = "E"c) AndAlso j + 1 < n AndAlso (Char.IsDigit(sql(j + 1)) OrElse sql(j + 1) = "-"c)))
          j += If(sql(j) = "e"c OrElse sql(j) = "E"c, 2, 1)
        End While
        l.Add(New Tok(TokKind.Num, sql.Substring(i, j - i)))
        i = j
      Else
        Dim two = If(i + 1 < n, sql.Substring(i, 2), "")
        If two = "<>" OrElse two = "<=" OrElse two = ">=" OrElse two = "!=" OrElse two = "::" OrElse two = "||" Then
          l.Add(New Tok(TokKind.Op, two))
          i += 2
        Else
          l.Add(New Tok(TokKind.Op, c.ToString()))
          i += 1
        End If
      End If
    End While
    Return l
  End Function

  ''' <summary>A bracketed T-SQL name: quoted in lower case, which is what PostgreSQL folds plain names to.</summary>
  Public Shared Function QuoteName(name As String) As String
    Return """" & name.ToLowerInvariant().Replace("""", """""") & """"
  End Function

  Public Shared Function Emit(toks As IEnumerable(Of Tok)) As String
    Dim sb As New StringBuilder
    Dim prev As Tok = Nothing
    For Each t In toks
      If prev IsNot Nothing AndAlso Not (t.Is(".") OrElse prev.Is(".") OrElse t.Is(")") OrElse prev.Is("(") OrElse t.Is(",")) Then sb.Append(" "c)
      sb.Append(t.Text)
      prev = t
    Next
    Return sb.ToString()
  End Function

  ''' <summary>Index of the parenthesis closing the one at open.</summary>
  Public Shared Function Closing(toks As List(Of Tok), open As Integer) As Integer
    Dim depth = 0
    For i = open To toks.Count - 1
      If toks(i).Is("(") Then depth += 1
      If toks(i).Is(")") Then
        depth -= 1
        If depth = 0 Then Return i
      End If
    Next
    Throw New FormatException("Unbalanced parentheses.")
  End Function

  ''' <summary>Splits at commas that are not inside parentheses.</summary>
  Public Shared Function SplitCommas(toks As List(Of Tok)) As List(Of List(Of Tok))
    Dim r As New List(Of List(Of Tok)) From {New List(Of Tok)}
    Dim depth = 0
    For Each t In toks
      If t.Is("(") Then depth += 1
      If t.Is(")") Then depth -= 1
      If depth = 0 AndAlso t.Is(",") Then r.Add(New List(Of Tok)) Else r(r.Count - 1).Add(t)
    Next
    Return r
  End Function
#End Region

#Region "Statements"
  ''' <summary>Splits a batch into statements: at ';' and where a new statement's keyword starts.</summary>
  Public Shared Function SplitStatements(toks As List(Of Tok)) As List(Of List(Of Tok))
    Dim all As New List(Of List(Of Tok))
    Dim cur As New List(Of Tok)
    Dim depth = 0, kind = "", block = False, sawValues = False
    For i = 0 To toks.Count - 1
      Dim t = toks(i)
      If depth = 0 AndAlso Not block Then
        If t.Is(";") Then
          If cur.Count > 0 Then all.Add(cur)
          cur = New List(Of Tok)
          Continue For
        End If
        If t.Kind = TokKind.Word AndAlso cur.Count > 0 Then
          Dim prev = cur(cur.Count - 1)
          Dim u = t.Text.ToUpperInvariant()
          Dim starts = False
          Select Case u
            Case "INSERT", "DELETE", "UPDATE", "DECLARE", "EXEC", "EXECUTE", "PRINT", "USE", "TRUNCATE", "DROP", "ALTER", "CREATE", "IF", "GRANT"
              starts = Not prev.Is("ON", "FOR", "AFTER", "OF", ",", "(") AndAlso kind <> "WITH"
            Case "SELECT"
              starts = Not prev.Is("UNION", "ALL", "EXCEPT", "INTERSECT", "(") AndAlso kind <> "WITH" AndAlso Not (kind = "INSERT" AndAlso Not sawValues)
            Case "SET"
              starts = kind <> "UPDATE"
          End Select
          If starts Then
            all.Add(cur)
            cur = New List(Of Tok)
          End If
        End If
        If t.Is("VALUES") Then sawValues = True
      End If
      If t.Is("(") Then depth += 1
      If t.Is(")") Then depth -= 1
      cur.Add(t)
      If cur.Count = 1 Then
        kind = t.Text.ToUpperInvariant()
        sawValues = False
        If kind = "CREATE" OrElse kind = "ALTER" Then
          For k = i + 1 To Math.Min(i + 3, toks.Count - 1)
            If toks(k).Is("VIEW", "FUNCTION", "TRIGGER", "PROCEDURE", "PROC") Then block = True
          Next
        End If
      End If
    Next
    If cur.Count > 0 Then all.Add(cur)
    Return all
  End Function

  ''' <summary>Rewrites one DML statement. declared: the parameter names of a function body, in order.</summary>
  Public Shared Function Translate(toks As List(Of Tok), Optional declared As List(Of String) = Nothing) As PgStatement
    Dim st As New PgStatement
    st.Kind = toks(0).Text.ToUpperInvariant()
    If st.Kind = "WITH" Then
      Dim depth = 0
      For Each t In toks
        If t.Is("(") Then depth += 1
        If t.Is(")") Then depth -= 1
        If depth = 0 AndAlso t.Is("SELECT", "INSERT", "UPDATE", "DELETE") Then st.Kind = t.Text.ToUpperInvariant() : Exit For
      Next
    End If
    If st.Kind = "SELECT" Then st.Names = ResultNames(toks)
    Dim outToks = Transform(toks)
    If st.Kind = "INSERT" Then
      Dim k = If(outToks(1).Is("INTO"), 2, 1)
      st.InsertTable = outToks(k).Text
    End If
    For j = 0 To outToks.Count - 1
      Dim t = outToks(j)
      If t.Kind <> TokKind.Param Then Continue For
      Dim name = If(t.Text.Equals("@@IDENTITY", StringComparison.OrdinalIgnoreCase), "@@IDENTITY", t.Text)
      Dim list = If(declared, st.Params)
      Dim k = list.FindIndex(Function(p) String.Equals(p, name, StringComparison.OrdinalIgnoreCase))
      If k < 0 Then
        If declared IsNot Nothing Then Throw New FormatException("Must declare the scalar variable """ & name & """.")
        st.Params.Add(name)
        k = st.Params.Count - 1
      End If
      outToks(j) = New Tok(TokKind.Op, "$" & (k + 1).ToString())
    Next
    st.Sql = Emit(outToks)
    Return st
  End Function

  ''' <summary>Result column names as SQL Server gives them: alias, else the column name as written, else "".</summary>
  Public Shared Function ResultNames(toks As List(Of Tok)) As List(Of String)
    Dim depth = 0, i = 0
    While i < toks.Count
      If toks(i).Is("(") Then depth += 1
      If toks(i).Is(")") Then depth -= 1
      If depth = 0 AndAlso toks(i).Is("SELECT") Then Exit While
      i += 1
    End While
    If i >= toks.Count Then Return Nothing
    i += 1
    If i < toks.Count AndAlso toks(i).Is("ALL", "DISTINCT") Then i += 1
    If i < toks.Count AndAlso toks(i).Is("TOP") Then
      i += 1
      If toks(i).Is("(") Then i = Closing(toks, i) + 1 Else i += 1
      If i < toks.Count AndAlso toks(i).Is("PERCENT") Then i += 1
    End If
    Dim items As New List(Of Tok)
    depth = 0
    While i < toks.Count
      Dim t = toks(i)
      If t.Is("(") Then depth += 1
      If t.Is(")") Then depth -= 1
      If depth < 0 OrElse (depth = 0 AndAlso (t.Is(SelectEnd) OrElse t.Is(";"))) Then Exit While
      items.Add(t)
      i += 1
    End While
    Dim names As New List(Of String)
    For Each it In SplitCommas(items)
      Dim n = it.Count
      If n = 0 Then Continue For
      Dim last = it(n - 1)
      If last.Is("*") Then
        names.Add(Nothing)
      ElseIf n >= 3 AndAlso it(1).Is("=") AndAlso it(0).IsName Then
        names.Add(it(0).Raw)
      ElseIf n >= 2 AndAlso it(n - 2).Is("AS") Then
        names.Add(If(last.Kind = TokKind.Str, last.Text.Trim("'"c), last.Raw))
      ElseIf n >= 2 AndAlso last.IsName AndAlso Not last.Is("END", "NULL") AndAlso
             (it(n - 2).IsName OrElse it(n - 2).Kind = TokKind.Str OrElse it(n - 2).Kind = TokKind.Num OrElse it(n - 2).Is(")")) Then
        names.Add(last.Raw)
      ElseIf last.IsName AndAlso Enumerable.Range(0, n).All(Function(k) If(k Mod 2 = 0, it(k).IsName, it(k).Is("."))) Then
        names.Add(last.Raw)
      Else
        names.Add("")
      End If
    Next
    Return names
  End Function
#End Region

#Region "Transform"
  Private Shared Function W(text As String) As Tok
    Return New Tok(TokKind.Word, text)
  End Function

  Private Shared Function O(text As String) As Tok
    Return New Tok(TokKind.Op, text)
  End Function

  ''' <summary>Token-level rewrite of an expression, statement or statement part.</summary>
  Public Shared Function Transform(src As List(Of Tok)) As List(Of Tok)
    Dim r As New List(Of Tok)
    Dim i = 0
    While i < src.Count
      Dim t = src(i)
      Dim nextIsParen = i + 1 < src.Count AndAlso src(i + 1).Is("(")
      If t.IsName AndAlso t.Raw.Equals("dbo", StringComparison.OrdinalIgnoreCase) AndAlso i + 1 < src.Count AndAlso src(i + 1).Is(".") Then
        i += 2
        Continue While
      End If
      If t.Kind = TokKind.Str Then
        r.Add(New Tok(TokKind.Str, t.Text))
      ElseIf t.Kind = TokKind.Word AndAlso nextIsParen Then
        Dim close = Closing(src, i + 1)
        Dim args = SplitCommas(src.GetRange(i + 2, close - i - 2))
        Select Case t.Text.ToUpperInvariant()
          Case "ISNULL"
            r.Add(W("ts_isnull"))
            i += 1
            Continue While
          Case "CONVERT"
            r.AddRange(ConvertCall(args))
          Case "CAST"
            Dim inner = src.GetRange(i + 2, close - i - 2)
            Dim asAt = inner.FindLastIndex(Function(x) x.Is("AS"))
            r.Add(W("CAST")) : r.Add(O("("))
            r.AddRange(Transform(inner.GetRange(0, asAt)))
            r.Add(W("AS")) : r.Add(W(MapType(inner.GetRange(asAt + 1, inner.Count - asAt - 1), False)))
            r.Add(O(")"))
          Case "DATEPART", "DATENAME", "DATEADD", "DATEDIFF"
            r.Add(W(t.Text.ToLowerInvariant())) : r.Add(O("("))
            r.Add(New Tok(TokKind.Str, "'" & args(0)(0).Raw.ToLowerInvariant() & "'"))
            For Each a In args.Skip(1)
              r.Add(O(",")) : r.AddRange(Transform(a))
            Next
            r.Add(O(")"))
          Case "SCOPE_IDENTITY"
            r.Add(New Tok(TokKind.Param, "@@IDENTITY"))
          Case "COUNT"
            ' A windowed COUNT keeps PostgreSQL's bigint result here, whereas SQL Server's COUNT
            ' gives int with or without OVER. Only the plain form is cast to int below.
            Dim windowed = close + 1 < src.Count AndAlso src(close + 1).Is("OVER")
            If windowed Then
              r.Add(t)
              i += 1
              Continue While
            End If
            r.Add(W("CAST")) : r.Add(O("(")) : r.Add(t) : r.Add(O("("))
            r.AddRange(Transform(src.GetRange(i + 2, close - i - 2)))
            r.Add(O(")")) : r.Add(W("AS")) : r.Add(W("int")) : r.Add(O(")"))
          Case Else
            r.Add(t)
            i += 1
            Continue While
        End Select
        i = close + 1
        Continue While
      ElseIf t.Is("ORDER") AndAlso i + 1 < src.Count AndAlso src(i + 1).Is("BY") Then
        ' SQL Server sorts NULL lowest: first going up, last going down.
        r.Add(t) : r.Add(src(i + 1))
        Dim e = PartEnd(src, i + 2, ";", "OFFSET", "FOR", "OPTION")
        Dim items = SplitCommas(src.GetRange(i + 2, e - i - 2))
        For k = 0 To items.Count - 1
          If k > 0 Then r.Add(O(","))
          r.AddRange(Transform(items(k)))
          r.Add(W("NULLS")) : r.Add(W(If(items(k)(items(k).Count - 1).Is("DESC"), "LAST", "FIRST")))
        Next
        i = e
        Continue While
      ElseIf t.Is("LIKE") Then
        ' ILIKE ignores case as SQL Server's default collation does, but it has no [ ] character
        ' ranges. A pattern such as '[a-c]%' matches a literal bracket here, while SQL Server's
        ' LIKE reads it as a set of characters.
        r.Add(W("ILIKE"))
      ElseIf t.Is("SELECT") AndAlso i + 1 < src.Count Then
        r.Add(t)
        i += 1
        If src(i).Is("DISTINCT", "ALL") Then r.Add(src(i)) : i += 1
        If i < src.Count AndAlso src(i).Is("TOP") Then
          ' TOP n / TOP (n): becomes LIMIT at the end of this query level
          Dim limit As List(Of Tok)
          If src(i + 1).Is("(") Then
            Dim c = Closing(src, i + 1)
            limit = Transform(src.GetRange(i + 1, c - i))
            i = c + 1
          Else
            limit = New List(Of Tok) From {src(i + 1)}
            i += 2
          End If
          Dim e = PartEnd(src, i, ";")
          Dim body = Transform(src.GetRange(i, e - i))
          r.AddRange(body)
          r.Add(W("LIMIT")) : r.AddRange(limit)
          i = e
        End If
        Continue While
      Else
        r.Add(t)
      End If
      i += 1
    End While
    Return r
  End Function

  ''' <summary>Index where the part starting at start ends: its level's closing parenthesis, one of words at its level, or the end.</summary>
  Private Shared Function PartEnd(src As List(Of Tok), start As Integer, ParamArray words As String()) As Integer
    Dim depth = 0, e = start
    While e < src.Count
      If src(e).Is("(") Then depth += 1
      If src(e).Is(")") Then depth -= 1
      If depth < 0 OrElse (depth = 0 AndAlso src(e).Is(words)) Then Exit While
      e += 1
    End While
    Return e
  End Function

  ''' <summary>CONVERT(type, expr [, style]).</summary>
  Private Shared Function ConvertCall(args As List(Of List(Of Tok))) As List(Of Tok)
    Dim r As New List(Of Tok)
    Dim baseType = args(0)(0).Raw.ToLowerInvariant()
    Dim expr = Transform(args(1))
    Dim style As List(Of Tok) = If(args.Count > 2, Transform(args(2)), New List(Of Tok) From {New Tok(TokKind.Num, "0")})
    Select Case baseType
      Case "datetime", "smalldatetime", "datetime2", "date"
        r.Add(W("ts_to_datetime")) : r.Add(O("(")) : r.AddRange(expr) : r.Add(O(",")) : r.AddRange(style) : r.Add(O(")"))
        If baseType = "date" Then r.InsertRange(0, {W("CAST"), O("(")}) : r.AddRange({W("AS"), W("date"), O(")")})
      Case "nvarchar", "varchar", "nchar", "char"
        r.Add(W("CAST")) : r.Add(O("("))
        If args.Count > 2 Then
          r.Add(W("ts_convert_text")) : r.Add(O("(")) : r.AddRange(expr) : r.Add(O(",")) : r.AddRange(style) : r.Add(O(")"))
        Else
          r.AddRange(expr)
        End If
        r.Add(W("AS")) : r.Add(W(MapType(args(0), False))) : r.Add(O(")"))
      Case Else
        r.Add(W("CAST")) : r.Add(O("(")) : r.AddRange(expr) : r.Add(W("AS")) : r.Add(W(MapType(args(0), False))) : r.Add(O(")"))
    End Select
    Return r
  End Function

  ''' <summary>A T-SQL type as a PostgreSQL type. Columns (ddl) keep strings as citext, so that = and LIKE
  ''' ignore case as under SQL Server's default collation; casts give varchar(n), which truncates.</summary>
  Public Shared Function MapType(toks As List(Of Tok), ddl As Boolean) As String
    Dim name = toks(0).Raw.ToLowerInvariant()
    Dim args = If(toks.Count > 2 AndAlso toks(1).Is("("), String.Join("", toks.Skip(2).Take(toks.Count - 3).Select(Function(x) x.Text)), Nothing)
    Select Case name
      Case "nvarchar", "varchar", "nchar", "char", "ntext", "text", "sysname", "xml"
        ' In column definitions every string type becomes citext with no length. A column declared
        ' nvarchar(10) therefore accepts longer values here, which SQL Server rejects with a
        ' truncation error, and a varchar column without a length is varchar(1) in SQL Server
        ' rather than unbounded.
        If ddl OrElse args Is Nothing AndAlso (name = "ntext" OrElse name = "text" OrElse name = "xml") OrElse
           (args IsNot Nothing AndAlso args.Equals("max", StringComparison.OrdinalIgnoreCase)) Then Return "citext"
        Return "varchar(" & If(args, "30") & ")"
      Case "int", "integer" : Return "integer"
      Case "bigint" : Return "bigint"
      ' tinyint becomes smallint, which holds -32768..32767. Values outside SQL Server's tinyint
      ' range 0..255 are stored here instead of failing with an overflow.
      Case "smallint", "tinyint" : Return "smallint"
      Case "bit" : Return "boolean"
      ' Stored datetimes keep milliseconds (timestamp(3)). SQL Server's datetime rounds to .000,
      ' .003 or .007 seconds, and its datetime2 keeps 100 ns by default.
      Case "datetime", "smalldatetime", "datetime2" : Return If(ddl, "timestamp(3)", "timestamp")
      Case "date" : Return "date"
      Case "time" : Return "time"
      Case "decimal", "numeric" : Return "numeric" & If(args Is Nothing, "(18,0)", "(" & args & ")")
      Case "money", "smallmoney" : Return "numeric(19,4)"
      ' Any length argument is ignored, so float(n) is always double precision here. SQL Server
      ' makes float(1) to float(24) a 4-byte real.
      Case "float" : Return "double precision"
      Case "real" : Return "real"
      ' uuid sorts by its bytes in written order, while SQL Server orders uniqueidentifier values
      ' starting from the last group of bytes. ORDER BY on such a column can therefore give
      ' another order.
      Case "uniqueidentifier" : Return "uuid"
      Case "varbinary", "binary", "image" : Return "bytea"
      Case Else : Throw New NotSupportedException("Type " & name & " is not supported by the stand-in.")
    End Select
  End Function
#End Region
End Class
