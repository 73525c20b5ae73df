' Session.vb - SQL Server stand-in (stubs/SqlServer): one client connection, as the program's SqlClient
' drives it. PRELOGIN/LOGIN7, then SQL batches, RPC sp_executesql, transaction-manager requests and
' attentions. Every statement runs on PostgreSQL: one PostgreSQL connection per client connection,
' shared by its MARS sessions (as SQL Server shares one transaction among them).

Public Class Session
  Private ReadOnly client As TcpClient
  Private ReadOnly pgBase As String
  Private tds As TdsConnection
  Private pg As NpgsqlConnection
  Private tx As NpgsqlTransaction
  Private txId As Long
  Private scopeIdentity As Object = DBNull.Value
  Private names As Dictionary(Of String, String)
  Private ReadOnly identityColumns As New Dictionary(Of String, String)
  Private ReadOnly prepared As New List(Of String)     ' statements of sp_prepexec, by handle - 1

  Private Const CmdSelect = &HC1, CmdInsert = &HC3, CmdDelete = &HC4, CmdUpdate = &HC5

  ''' <summary>An error to report to the client as an ERROR token.</summary>
  Private Class TdsError
    Inherits Exception
    Public ReadOnly Number As Integer
    Public Sub New(number As Integer, message As String)
      MyBase.New(message)
      Me.Number = number
    End Sub
  End Class

  Public Sub New(client As TcpClient, pgBase As String)
    Me.client = client
    Me.pgBase = pgBase
  End Sub

  Public Sub Run()
    Try
      tds = New TdsConnection(client.GetStream())
      If Not Login() Then Return
      Do
        Dim m = tds.ReadMessage()
        If m Is Nothing Then Exit Do
        Dim w As New TdsWriter
        If m.Reset AndAlso tx IsNot Nothing Then
          tx.Rollback()
          tx = Nothing
        End If
        If m.Reset Then scopeIdentity = DBNull.Value
        Try
          Select Case m.Type
            Case 1 : Batch(m.Data, w)
            Case 3 : Rpc(m.Data, w)
            Case 14 : TransactionRequest(m.Data, w)
            Case 6 : w.Done(TdsWriter.TokDone, TdsWriter.DoneAttn, 0, 0)
            ' Every other request type, bulk load included, gets error 50000 here, unlike SQL
            ' Server, which accepts bulk load requests.
            Case Else : Throw New TdsError(50000, "Request type " & m.Type & " is not supported by the stand-in.")
          End Select
        Catch ex As Exception When Not TypeOf ex Is IOException
          Console.Error.WriteLine("error: " & ex.Message)
          w = New TdsWriter
          WriteError(w, ex)
          w.Done(TdsWriter.TokDone, TdsWriter.DoneError, 0, 0)
        End Try
        tds.WriteMessage(w.Buf.ToArray(), m.Session)
      Loop
    Catch ex As IOException
    Catch ex As Exception
      Console.Error.WriteLine("connection ended: " & ex.ToString())
    Finally
      tx?.Dispose()
      pg?.Dispose()
      client.Dispose()
    End Try
  End Sub

#Region "Login"
  Private Function Login() As Boolean
    Dim pre = tds.ReadMessage()
    If pre Is Nothing OrElse pre.Type <> &H12 Then Return False
    ' PRELOGIN answer: VERSION 12.0.2000, ENCRYPTION NOT_SUP, INSTOPT ok, THREADID, MARS on
    Dim w As New TdsWriter
    Dim opts = {(0, 6), (1, 1), (2, 1), (3, 0), (4, 1)}
    Dim off = opts.Length * 5 + 1
    For Each o In opts
      w.U8(o.Item1)
      w.U8(off >> 8) : w.U8(off And 255)
      w.U8(0) : w.U8(o.Item2)
      off += o.Item2
    Next
    w.U8(&HFF)
    w.Raw({12, 0, 7, &HD0, 0, 0})
    w.U8(2)
    w.U8(0)
    w.U8(1)
    tds.WriteMessage(w.Buf.ToArray(), -1)

    Dim msg = tds.ReadMessage()
    If msg Is Nothing OrElse msg.Type <> &H10 Then Return False
    Dim r As New TdsReader(msg.Data)
    Dim packetSize = BitConverter.ToInt32(msg.Data, 8)
    ' Only the database name is read from LOGIN7. The user name and password are never checked,
    ' unlike SQL Server, which rejects a wrong login.
    Dim database = r.LoginString(68)
    w = New TdsWriter
    Try
      pg = New NpgsqlConnection(pgBase & ";Database=" & database.ToLowerInvariant())
      pg.Open()
    Catch ex As Exception
      w.ErrorToken(4060, 11, "Cannot open database """ & database & """ requested by the login. The login failed. (" & ex.Message & ")")
      w.Done(TdsWriter.TokDone, TdsWriter.DoneError, 0, 0)
      tds.WriteMessage(w.Buf.ToArray(), -1)
      Return False
    End Try
    names = Program.Names(pg)
    If packetSize < 512 OrElse packetSize > 32767 Then packetSize = 4096
    w.EnvChange(1, database, "master")
    ' Every database reports the same collation, unlike SQL Server, where the collation follows
    ' the database's own.
    w.EnvChange(7, TdsWriter.Collation, Array.Empty(Of Byte)())
    w.EnvChange(2, "us_english", "")
    w.EnvChange(4, packetSize.ToString(), "4096")
    w.LoginAck()
    w.Done(TdsWriter.TokDone, 0, 0, 0)
    tds.WriteMessage(w.Buf.ToArray(), -1)
    tds.PacketSize = packetSize
    Return True
  End Function
#End Region

#Region "Requests"
  Private Sub Batch(data As Byte(), w As TdsWriter)
    Dim r As New TdsReader(data)
    r.SkipAllHeaders()
    Execute(r.Ucs((data.Length - r.Pos) \ 2), New List(Of TdsParam), w, False)
  End Sub

  Private Sub Rpc(data As Byte(), w As TdsWriter)
    Dim r As New TdsReader(data)
    r.SkipAllHeaders()
    Do
      Dim nameLen = r.U16()
      Dim proc = If(nameLen = &HFFFF, "#" & r.U16(), r.Ucs(nameLen))
      r.U16()   ' option flags
      Dim ps As New List(Of TdsParam)
      Dim missing As String = Nothing
      While Not r.AtEnd AndAlso r.PeekByte() < &H80
        Dim p As New TdsParam With {.Name = r.BVarChar()}
        ' status flags; "default value" is how SqlClient sends a parameter whose Value is Nothing
        If (r.U8() And 2) <> 0 AndAlso missing Is Nothing Then missing = p.Name
        p.Value = r.ParamValue(p)
        ps.Add(p)
      End While
      If missing IsNot Nothing Then Throw New TdsError(8178, "The parameterized query '(" & CStr(ps(1).Value) & ")' expects the parameter '" & missing & "', which was not supplied.")
      Dim more = Not r.AtEnd
      If more Then r.U8()   ' batch separator of the next RPC
      Dim ok As Boolean, handle = 0
      Select Case proc.ToLowerInvariant()
        Case "#10", "sp_executesql"
          ok = Execute(CStr(ps(0).Value), ps.Skip(2).ToList(), w, True)
        Case "#13", "sp_prepexec"   ' @handle OUTPUT, @params, @stmt, values (a Prepare()d command)
          prepared.Add(CStr(ps(2).Value))
          handle = prepared.Count
          ok = Execute(prepared(handle - 1), ps.Skip(3).ToList(), w, True)
        Case "#12", "sp_execute"    ' @handle, values
          ok = Execute(prepared(CInt(ps(0).Value) - 1), ps.Skip(1).ToList(), w, True)
        ' sp_unprepare only reports success and the statement stays in prepared, so a handle is
        ' never reused, unlike SQL Server, which frees the handle.
        Case "#15", "sp_unprepare"
          ok = True
        Case Else
          ' Any procedure other than these four fails here, whether system or user, unlike SQL
          ' Server, which runs them.
          w.ErrorToken(2812, 16, "Could not find stored procedure '" & proc & "'.")
          ok = False
      End Select
      w.ReturnStatus(If(ok, 0, -6))
      If handle > 0 Then w.ReturnValue(ps(0).Name, handle)
      w.Done(TdsWriter.TokDoneProc, If(more, TdsWriter.DoneMore, 0) Or If(ok, 0, TdsWriter.DoneError), 0, 0)
      If Not more Then Exit Do
    Loop
  End Sub

  Private Sub TransactionRequest(data As Byte(), w As TdsWriter)
    Dim r As New TdsReader(data)
    r.SkipAllHeaders()
    Dim type = r.U16()
    Select Case type
      Case 5      ' begin
        Dim iso = r.U8()
        r.BVarChar()
        Begin(iso, w)
      Case 7, 8   ' commit, rollback [and begin anew]
        Dim savepoint = r.BVarChar()
        If type = 8 AndAlso savepoint <> "" AndAlso tx IsNot Nothing Then
          tx.Rollback(savepoint)
        Else
          If tx Is Nothing Then Throw New TdsError(3902, "The " & If(type = 7, "COMMIT", "ROLLBACK") & " TRANSACTION request has no corresponding BEGIN TRANSACTION.")
          If type = 7 Then tx.Commit() Else tx.Rollback()
          tx = Nothing
          w.EnvChange(If(type = 7, 9, 10), Array.Empty(Of Byte)(), BitConverter.GetBytes(txId))
          If Not r.AtEnd AndAlso r.U8() = 1 Then
            Dim iso = r.U8()
            r.BVarChar()
            Begin(iso, w)
          End If
        End If
      Case 9      ' save
        tx.Save(r.BVarChar())
      Case Else
        Throw New TdsError(50000, "Distributed transactions are not supported by the stand-in.")
    End Select
    w.Done(TdsWriter.TokDone, 0, 0, 0)
  End Sub

  Private Sub Begin(iso As Integer, w As TdsWriter)
    ' Snapshot (code 5) and anything above it run as Serializable, and PostgreSQL runs
    ' ReadUncommitted as ReadCommitted, so the dirty reads and row-versioned snapshots of SQL
    ' Server never occur here.
    Dim level = {IsolationLevel.ReadCommitted, IsolationLevel.ReadUncommitted, IsolationLevel.ReadCommitted,
                 IsolationLevel.RepeatableRead, IsolationLevel.Serializable, IsolationLevel.Serializable}(Math.Min(iso, 5))
    tx = pg.BeginTransaction(level)
    txId += 1
    w.EnvChange(8, BitConverter.GetBytes(txId), Array.Empty(Of Byte)())
  End Sub
#End Region

#Region "Statements"
  ''' <summary>Runs a T-SQL batch statement by statement; stops at the first error, as a failed batch does.</summary>
  Private Function Execute(sql As String, ps As List(Of TdsParam), w As TdsWriter, inProc As Boolean) As Boolean
    Dim token = If(inProc, TdsWriter.TokDoneInProc, TdsWriter.TokDone)
    Dim stmts As List(Of List(Of Tok))
    Try
      stmts = Rewriter.SplitStatements(Rewriter.Tokenize(sql))
    Catch ex As Exception
      WriteError(w, ex)
      w.Done(token, TdsWriter.DoneError Or If(inProc, TdsWriter.DoneMore, 0), 0, 0)
      Return False
    End Try
    If stmts.Count = 0 Then w.Done(token, If(inProc, TdsWriter.DoneMore, 0), 0, 0)
    For k = 0 To stmts.Count - 1
      Dim more = If(inProc OrElse k < stmts.Count - 1, TdsWriter.DoneMore, 0)
      Dim st As PgStatement = Nothing
      Try
        st = Rewriter.Translate(stmts(k))
        ' SET statements have no effect here, so after SET NOCOUNT ON the DONE tokens still carry
        ' row counts, unlike SQL Server, which leaves them out.
        If st.Kind = "SET" Then
          ' session options (NOCOUNT, ...): PostgreSQL's behaviour is what the program expects
          w.Done(token, more, 0, 0)
          Continue For
        End If
        Dim count = Run(st, ps, w)
        Dim cmd = If(st.Kind = "SELECT", CmdSelect, If(st.Kind = "INSERT", CmdInsert, If(st.Kind = "UPDATE", CmdUpdate, If(st.Kind = "DELETE", CmdDelete, 0))))
        w.Done(token, more Or If(cmd = 0, 0, TdsWriter.DoneCount), cmd, count)
      Catch ex As Exception
        Console.Error.WriteLine("error: " & ex.Message & vbLf & "  T-SQL: " & sql & vbLf & "  PostgreSQL: " & st?.Sql)
        WriteError(w, ex)
        w.Done(token, TdsWriter.DoneError Or If(inProc, TdsWriter.DoneMore, 0), 0, 0)
        Return False
      End Try
    Next
    Return True
  End Function

  ''' <summary>Runs one statement; a result set is written as COLMETADATA and ROW tokens. Returns the row count.</summary>
  Private Function Run(st As PgStatement, ps As List(Of TdsParam), w As TdsWriter) As Long
    Dim sql = st.Sql
    Dim idCol = If(st.InsertTable Is Nothing, Nothing, IdentityColumn(st.InsertTable))
    If idCol IsNot Nothing Then sql &= " RETURNING """ & idCol & """"
    Using cmd As New NpgsqlCommand(sql, pg, tx)
      For Each name In st.Params
        If name = "@@IDENTITY" Then
          cmd.Parameters.Add(New NpgsqlParameter With {.Value = scopeIdentity, .DataTypeName = "numeric"})
          Continue For
        End If
        Dim p = ps.Find(Function(x) String.Equals(x.Name, name, StringComparison.OrdinalIgnoreCase))
        If p Is Nothing Then Throw New TdsError(137, "Must declare the scalar variable """ & name & """.")
        cmd.Parameters.Add(New NpgsqlParameter With {.Value = p.Value, .DataTypeName = p.PgType})
      Next
      If tx IsNot Nothing Then tx.Save("ts_statement")
      Try
        Dim count As Long
        Using rd = cmd.ExecuteReader()
          Dim hasRows = rd.FieldCount > 0 AndAlso idCol Is Nothing
          If idCol IsNot Nothing Then
            While rd.Read()
              scopeIdentity = Convert.ToDecimal(rd.GetValue(0))
            End While
          ElseIf rd.FieldCount > 0 Then
            count = WriteResult(rd, st.Names, w)
          End If
          rd.Close()
          If Not hasRows Then count = Math.Max(rd.RecordsAffected, 0)
        End Using
        If tx IsNot Nothing Then tx.Release("ts_statement")
        Return count
      Catch ex As Exception
        If tx IsNot Nothing Then tx.Rollback("ts_statement")
        Throw
      End Try
    End Using
  End Function

  Private Function IdentityColumn(table As String) As String
    Dim col As String = Nothing
    If identityColumns.TryGetValue(table, col) Then Return col
    Using cmd As New NpgsqlCommand("SELECT attname FROM pg_attribute WHERE attrelid = to_regclass($1) AND attidentity <> '' AND NOT attisdropped", pg, tx)
      cmd.Parameters.Add(New NpgsqlParameter With {.Value = table})
      col = TryCast(cmd.ExecuteScalar(), String)
    End Using
    identityColumns(table) = col
    Return col
  End Function

  ''' <summary>Buffers the whole result (so that a MARS session can run the next command while the
  ''' client is still reading), then writes it with SQL Server types and names.</summary>
  Private Function WriteResult(rd As NpgsqlDataReader, tsqlNames As List(Of String), w As TdsWriter) As Integer
    Dim n = rd.FieldCount
    Dim rows As New List(Of Object())
    While rd.Read()
      Dim v(n - 1) As Object
      rd.GetValues(v)
      rows.Add(v)
    End While
    Dim schema = rd.GetColumnSchema()
    Dim cols As New List(Of TdsColumn)
    Dim names = ColumnNames(tsqlNames, Enumerable.Range(0, n).Select(Function(i) rd.GetName(i)).ToList())
    For i = 0 To n - 1
      Dim c As New TdsColumn With {.Name = names(i)}
      Dim t = rd.GetFieldType(i)
      If t Is GetType(Boolean) Then
        c.Kind = "B"c
      ElseIf t Is GetType(Short) OrElse t Is GetType(Integer) OrElse t Is GetType(Long) Then
        c.Kind = "I"c
        c.Size = If(t Is GetType(Short), 2, If(t Is GetType(Integer), 4, 8))
      ElseIf t Is GetType(Single) OrElse t Is GetType(Double) Then
        c.Kind = "F"c
        c.Size = If(t Is GetType(Single), 4, 8)
      ElseIf t Is GetType(Decimal) Then
        c.Kind = "N"c
        Dim col = i
        c.Precision = If(schema(i).NumericPrecision, 38)
        c.Scale = If(schema(i).NumericScale, rows.Select(Function(v) If(TypeOf v(col) Is Decimal, CInt(CDec(v(col)).Scale), 0)).DefaultIfEmpty(0).Max())
        If c.Precision > 38 OrElse c.Precision = 0 Then c.Precision = 38
      ElseIf t Is GetType(DateTime) OrElse t Is GetType(DateTimeOffset) Then
        c.Kind = "D"c
      ElseIf t Is GetType(Guid) Then
        c.Kind = "G"c
      ElseIf t Is GetType(Byte()) Then
        c.Kind = "X"c
      Else
        Dim col = i
        ' The string type follows the values of this result, nvarchar(max) only when one of them
        ' exceeds 4000 characters, unlike SQL Server, which reports the column's declared type.
        c.Kind = If(rows.Any(Function(v) TypeOf v(col) Is String AndAlso CStr(v(col)).Length > 4000), "M"c, "S"c)
      End If
      cols.Add(c)
    Next
    w.ColMetadata(cols)
    For Each v In rows
      For i = 0 To n - 1
        ' Every date and time column goes out as datetime, in local time for timestamptz values,
        ' unlike SQL Server, which sends date, datetime2 and datetimeoffset as their own types.
        If TypeOf v(i) Is DateTimeOffset Then v(i) = CType(v(i), DateTimeOffset).LocalDateTime
      Next
      w.Row(cols, v)
    Next
    Return rows.Count
  End Function

  ''' <summary>Result names: from the T-SQL select list; columns of a * item by the casing of the
  ''' database's own definitions (Schema records them), else as PostgreSQL names them.</summary>
  Private Function ColumnNames(tsql As List(Of String), pgNames As List(Of String)) As List(Of String)
    Dim r As New List(Of String)
    Dim stars = If(tsql Is Nothing, 0, tsql.Where(Function(x) x Is Nothing).Count())
    Dim aligned = tsql IsNot Nothing AndAlso stars <= 1 AndAlso If(stars = 1, pgNames.Count >= tsql.Count, pgNames.Count = tsql.Count)
    Dim starWidth = If(aligned, pgNames.Count - tsql.Count + 1, 0)
    Dim k = 0
    For Each pgName In pgNames
      If aligned AndAlso tsql(k) IsNot Nothing Then
        r.Add(tsql(k))
        k += 1
      Else
        Dim known As String = Nothing
        r.Add(If(names.TryGetValue(pgName.ToLowerInvariant(), known), known, pgName))
        starWidth -= 1
        If aligned AndAlso starWidth = 0 Then k += 1
      End If
    Next
    Return r
  End Function

  Private Shared Sub WriteError(w As TdsWriter, ex As Exception)
    Dim number = 50000
    Dim pgEx = TryCast(ex, PostgresException)
    If TypeOf ex Is TdsError Then number = CType(ex, TdsError).Number
    If pgEx IsNot Nothing Then
      Select Case pgEx.SqlState
        Case "23505" : number = 2627
        Case "23502" : number = 515
        Case "23503" : number = 547
        Case "42P01" : number = 208
        Case "42703" : number = 207
        Case "42883" : number = 195
        Case "22001" : number = 8152
        Case "40001", "40P01" : number = 1205
        Case "22P02", "22007", "22008" : number = 245
      End Select
    End If
    ' The message is PostgreSQL's text and the class is always 16, unlike SQL Server, whose
    ' message and severity go with the error number.
    w.ErrorToken(number, 16, If(pgEx IsNot Nothing, pgEx.MessageText, ex.Message))
  End Sub
#End Region
End Class
