' Tds.vb - SQL Server stand-in (stubs/SqlServer), written from what the program's SqlClient sends:
' the TDS 7.4 wire format. TdsConnection frames packets (and MARS sessions, SMP), TdsReader reads
' requests and typed RPC parameters, TdsWriter writes the token stream of the answers.

''' <summary>One whole client message (all its packets).</summary>
Public Class TdsMessage
  Public Type As Byte
  Public Reset As Boolean        ' RESETCONNECTION: a pooled connection is being reused
  Public Session As Integer      ' MARS (SMP) session id, -1 when not multiplexed
  Public Data As Byte()
End Class

''' <summary>Packets of one TCP connection. After login with MARS every TDS packet travels inside
''' an SMP header (SYN/ACK/FIN/DATA per session).</summary>
Public Class TdsConnection
  Private Const SmpSyn As Byte = 1, SmpAck As Byte = 2, SmpFin As Byte = 4, SmpData As Byte = 8

  Private Class SmpSession
    Public Received As UInteger
    Public Sent As UInteger
    Public Buffer As New MemoryStream
    Public Type As Byte
    Public Reset As Boolean
  End Class

  Private ReadOnly net As Stream
  Private ReadOnly sessions As New Dictionary(Of Integer, SmpSession)
  Public PacketSize As Integer = 4096

  Public Sub New(s As Stream)
    net = s
  End Sub

  Private Function ReadExact(n As Integer) As Byte()
    Dim b(n - 1) As Byte
    Dim got = 0
    While got < n
      Dim k = net.Read(b, got, n - got)
      If k <= 0 Then Throw New EndOfStreamException()
      got += k
    End While
    Return b
  End Function

  ''' <summary>Next complete message, or Nothing when the client has closed the connection.</summary>
  Public Function ReadMessage() As TdsMessage
    Dim plain As New MemoryStream
    Dim msg As New TdsMessage With {.Session = -1}
    Try
      Do
        Dim b0 = net.ReadByte()
        If b0 < 0 Then Return Nothing
        If b0 = &H53 Then
          Dim h = ReadExact(15)
          Dim sid As Integer = BitConverter.ToUInt16(h, 1)
          Dim payload = ReadExact(CInt(BitConverter.ToUInt32(h, 3)) - 16)
          Select Case h(0)
            Case SmpSyn
              sessions(sid) = New SmpSession
            Case SmpFin
              WriteSmp(sid, SmpFin, Array.Empty(Of Byte)(), net)
              sessions.Remove(sid)
            Case SmpData
              Dim s = sessions(sid)
              s.Received += 1UI
              If s.Buffer.Length = 0 Then
                s.Type = payload(0)
                s.Reset = (payload(1) And 8) <> 0
              End If
              s.Buffer.Write(payload, 8, payload.Length - 8)
              If (payload(1) And 1) <> 0 Then
                Dim m As New TdsMessage With {.Type = s.Type, .Reset = s.Reset, .Session = sid, .Data = s.Buffer.ToArray()}
                s.Buffer.SetLength(0)
                Return m
              End If
              WriteSmp(sid, SmpAck, Array.Empty(Of Byte)(), net)   ' let the client go on sending this message
          End Select
        Else
          Dim h = ReadExact(7)
          Dim data = ReadExact(((CInt(h(1)) << 8) Or h(2)) - 8)
          If plain.Length = 0 Then
            msg.Type = CByte(b0)
            msg.Reset = (h(0) And 8) <> 0
          End If
          plain.Write(data, 0, data.Length)
          If (h(0) And 1) <> 0 Then
            msg.Data = plain.ToArray()
            Return msg
          End If
        End If
      Loop
    Catch ex As EndOfStreamException
      Return Nothing
    End Try
  End Function

  ''' <summary>Sends a reply (packet type 4) on the session the request came from.</summary>
  Public Sub WriteMessage(data As Byte(), session As Integer)
    Dim max = PacketSize - 8, pos = 0, id = 1
    Dim out As New MemoryStream
    Do
      Dim n = Math.Min(max, data.Length - pos)
      Dim last = pos + n >= data.Length
      Dim pkt(n + 7) As Byte
      pkt(0) = 4
      pkt(1) = If(last, CByte(1), CByte(0))
      pkt(2) = CByte((n + 8) >> 8)
      pkt(3) = CByte((n + 8) And 255)
      ' Bytes 4 and 5 (SPID) and byte 7 stay zero, unlike SQL Server, which puts the session's
      ' process id in the SPID field.
      pkt(6) = CByte(id And 255)
      Array.Copy(data, pos, pkt, 8, n)
      If session >= 0 Then WriteSmp(session, SmpData, pkt, out) Else out.Write(pkt, 0, pkt.Length)
      pos += n
      id += 1
      If last Then Exit Do
    Loop
    out.WriteTo(net)
    net.Flush()
  End Sub

  Private Sub WriteSmp(sid As Integer, flags As Byte, payload As Byte(), dest As Stream)
    Dim s As SmpSession = Nothing
    If Not sessions.TryGetValue(sid, s) Then Return
    Dim h(15) As Byte
    h(0) = &H53
    h(1) = flags
    BitConverter.GetBytes(CUShort(sid)).CopyTo(h, 2)
    BitConverter.GetBytes(CUInt(16 + payload.Length)).CopyTo(h, 4)
    BitConverter.GetBytes(s.Sent).CopyTo(h, 8)
    BitConverter.GetBytes(s.Received + 4UI).CopyTo(h, 12)   ' window: the client may send 4 packets ahead
    If flags = SmpData Then s.Sent += 1UI
    dest.Write(h, 0, 16)
    dest.Write(payload, 0, payload.Length)
  End Sub
End Class

''' <summary>A typed parameter value of an RPC request, with the PostgreSQL type it is bound as.</summary>
Public Class TdsParam
  Public Name As String
  Public Value As Object
  Public PgType As String
End Class

''' <summary>Reads the little-endian fields of a request.</summary>
Public Class TdsReader
  Private ReadOnly d As Byte()
  Public Pos As Integer

  Public Sub New(data As Byte())
    d = data
  End Sub

  Public ReadOnly Property AtEnd As Boolean
    Get
      Return Pos >= d.Length
    End Get
  End Property

  Public Function PeekByte() As Byte
    Return d(Pos)
  End Function

  Public Function U8() As Byte
    Pos += 1
    Return d(Pos - 1)
  End Function

  Public Function U16() As Integer
    Pos += 2
    Return BitConverter.ToUInt16(d, Pos - 2)
  End Function

  Public Function I32() As Integer
    Pos += 4
    Return BitConverter.ToInt32(d, Pos - 4)
  End Function

  Public Function U32() As UInteger
    Pos += 4
    Return BitConverter.ToUInt32(d, Pos - 4)
  End Function

  Public Function Bytes(n As Integer) As Byte()
    Dim b(n - 1) As Byte
    Array.Copy(d, Pos, b, 0, n)
    Pos += n
    Return b
  End Function

  Public Function Ucs(chars As Integer) As String
    Pos += chars * 2
    Return Encoding.Unicode.GetString(d, Pos - chars * 2, chars * 2)
  End Function

  Public Function BVarChar() As String
    Return Ucs(U8())
  End Function

  ''' <summary>ALL_HEADERS (transaction descriptor etc.): the stand-in keeps that state itself.</summary>
  Public Sub SkipAllHeaders()
    Dim total = I32()
    Pos += total - 4
  End Sub

  ''' <summary>A string starting at byte offset/char count given in LOGIN7's fixed part.</summary>
  Public Function LoginString(offsetAt As Integer) As String
    Dim off = BitConverter.ToUInt16(d, offsetAt), n = BitConverter.ToUInt16(d, offsetAt + 2)
    Return Encoding.Unicode.GetString(d, off, n * 2)
  End Function

  Private Function Plp() As Byte()
    Dim total = BitConverter.ToUInt64(d, Pos)
    Pos += 8
    If total = ULong.MaxValue Then Return Nothing
    Dim ms As New MemoryStream
    Do
      Dim n = CInt(U32())
      If n = 0 Then Exit Do
      ms.Write(d, Pos, n)
      Pos += n
    Loop
    Return ms.ToArray()
  End Function

  ''' <summary>TYPE_INFO and value of one RPC parameter (types SqlClient sends for SqlDbType values).</summary>
  Public Function ParamValue(p As TdsParam) As Object
    Dim t = U8()
    Select Case t
      Case &H26   ' INTN: tinyint, smallint, int, bigint
        Dim max = U8()
        p.PgType = If(max = 8, "bigint", If(max = 4, "integer", "smallint"))
        Select Case U8()
          Case 0 : Return DBNull.Value
          Case 1 : Return CShort(U8())
          Case 2
            Pos += 2
            Return BitConverter.ToInt16(d, Pos - 2)
          Case 4 : Return I32()
          Case Else
            Pos += 8
            Return BitConverter.ToInt64(d, Pos - 8)
        End Select
      Case &H68   ' BITN
        U8()
        p.PgType = "boolean"
        If U8() = 0 Then Return DBNull.Value
        Return U8() <> 0
      Case &H6D   ' FLTN
        Dim max = U8()
        p.PgType = If(max = 4, "real", "double precision")
        Select Case U8()
          Case 0 : Return DBNull.Value
          Case 4
            Pos += 4
            Return BitConverter.ToSingle(d, Pos - 4)
          Case Else
            Pos += 8
            Return BitConverter.ToDouble(d, Pos - 8)
        End Select
      Case &H6F   ' DATETIMN: datetime (8) or smalldatetime (4)
        U8()
        p.PgType = "timestamp without time zone"
        Select Case U8()
          Case 0 : Return DBNull.Value
          Case 4
            Dim days = U16(), mins = U16()
            Return New DateTime(1900, 1, 1).AddDays(days).AddMinutes(mins)
          Case Else
            Dim days = I32(), ticks = U32()
            Return New DateTime(1900, 1, 1).AddDays(days).AddTicks(CLng(Math.Round(ticks * 10000000.0 / 300.0 / 10000.0)) * 10000L)
        End Select
      Case &H6A, &H6C   ' DECIMALN, NUMERICN
        U8()
        U8()
        Dim scale = U8()
        p.PgType = "numeric"
        Dim n = U8()
        If n = 0 Then Return DBNull.Value
        Dim positive = U8() = 1
        Dim mag(11) As Byte
        Array.Copy(d, Pos, mag, 0, Math.Min(12, n - 1))
        Pos += n - 1
        Return New Decimal(BitConverter.ToInt32(mag, 0), BitConverter.ToInt32(mag, 4), BitConverter.ToInt32(mag, 8), Not positive, scale)
      Case &H6E   ' MONEYN
        U8()
        p.PgType = "numeric"
        Select Case U8()
          Case 0 : Return DBNull.Value
          Case 4 : Return I32() / 10000D
          Case Else
            Dim hi = CLng(I32()), lo = CLng(U32())
            Return ((hi << 32) Or lo) / 10000D
        End Select
      Case &HE7, &HEF, &HA7, &HAF   ' NVARCHAR, NCHAR, VARCHAR, CHAR (incl. max)
        Dim max = U16()
        Pos += 5   ' collation
        p.PgType = "citext"
        Dim raw As Byte()
        If max = &HFFFF Then
          raw = Plp()
        Else
          Dim n = U16()
          raw = If(n = &HFFFF, Nothing, Bytes(n))
        End If
        If raw Is Nothing Then Return DBNull.Value
        Return If(t = &HE7 OrElse t = &HEF, Encoding.Unicode.GetString(raw), Encoding.Latin1.GetString(raw))
      Case &H63, &H23   ' NTEXT, TEXT (SqlClient sends a long sp_executesql @stmt so)
        Pos += 4 + 5      ' max length, collation
        p.PgType = "citext"
        Dim n = I32()
        If n < 0 Then Return DBNull.Value
        Return If(t = &H63, Encoding.Unicode.GetString(Bytes(n)), Encoding.Latin1.GetString(Bytes(n)))
      Case &HA5, &HAD   ' VARBINARY, BINARY
        Dim max = U16()
        p.PgType = "bytea"
        Dim raw As Byte()
        If max = &HFFFF Then
          raw = Plp()
        Else
          Dim n = U16()
          raw = If(n = &HFFFF, Nothing, Bytes(n))
        End If
        Return If(raw Is Nothing, DBNull.Value, raw)
      Case &H24   ' GUIDN
        U8()
        p.PgType = "uuid"
        If U8() = 0 Then Return DBNull.Value
        Return New Guid(Bytes(16))
      Case &H28   ' DATEN
        p.PgType = "timestamp without time zone"
        If U8() = 0 Then Return DBNull.Value
        Dim b = Bytes(3)
        Return New DateTime(1, 1, 1).AddDays(b(0) Or (CInt(b(1)) << 8) Or (CInt(b(2)) << 16))
      Case &H2A   ' DATETIME2N
        Dim scale = U8()
        p.PgType = "timestamp without time zone"
        Dim n = U8()
        If n = 0 Then Return DBNull.Value
        Dim tb(7) As Byte
        Array.Copy(d, Pos, tb, 0, n - 3)
        Pos += n - 3
        Dim b = Bytes(3)
        Dim units = BitConverter.ToInt64(tb, 0) * CLng(10 ^ (7 - scale))
        Return New DateTime(1, 1, 1).AddDays(b(0) Or (CInt(b(1)) << 8) Or (CInt(b(2)) << 16)).AddTicks(units)
      Case Else
        ' Types outside this list fail here, such as time, datetimeoffset, xml and table-valued
        ' parameters, though SQL Server accepts them.
        Throw New NotSupportedException("Parameter type 0x" & t.ToString("X2") & " is not supported by the stand-in.")
    End Select
  End Function
End Class

''' <summary>Result column as sent in COLMETADATA.</summary>
Public Class TdsColumn
  Public Name As String
  Public Kind As Char            ' I int, B bit, D datetime, F float, N decimal, S nvarchar, M nvarchar(max), X varbinary, G guid
  Public Size As Integer         ' bytes of I and F
  Public Precision As Integer
  Public Scale As Integer
End Class

''' <summary>Builds the token stream of a reply.</summary>
Public Class TdsWriter
  Public ReadOnly Buf As New MemoryStream
  ' SQL_Latin1_General_CP1_CI_AS
  Public Shared ReadOnly Collation As Byte() = {&H9, &H4, &HD0, &H0, &H34}

  Public Sub U8(b As Integer)
    Buf.WriteByte(CByte(b And 255))
  End Sub

  Public Sub U16(v As Integer)
    U8(v)
    U8(v >> 8)
  End Sub

  Public Sub I32(v As Integer)
    Buf.Write(BitConverter.GetBytes(v), 0, 4)
  End Sub

  Public Sub I64(v As Long)
    Buf.Write(BitConverter.GetBytes(v), 0, 8)
  End Sub

  Public Sub Raw(b As Byte())
    Buf.Write(b, 0, b.Length)
  End Sub

  Public Sub BVarChar(s As String)
    U8(s.Length)
    Raw(Encoding.Unicode.GetBytes(s))
  End Sub

  Public Sub UsVarChar(s As String)
    U16(s.Length)
    Raw(Encoding.Unicode.GetBytes(s))
  End Sub

  Public Sub EnvChange(type As Integer, newValue As String, oldValue As String)
    U8(&HE3)
    U16(3 + 2 * (newValue.Length + oldValue.Length))
    U8(type)
    BVarChar(newValue)
    BVarChar(oldValue)
  End Sub

  Public Sub EnvChange(type As Integer, newValue As Byte(), oldValue As Byte())
    U8(&HE3)
    U16(3 + newValue.Length + oldValue.Length)
    U8(type)
    U8(newValue.Length)
    Raw(newValue)
    U8(oldValue.Length)
    Raw(oldValue)
  End Sub

  Public Sub LoginAck()
    Const prog = "Microsoft SQL Server"
    U8(&HAD)
    U16(1 + 4 + 1 + prog.Length * 2 + 4)
    U8(1)
    ' The version is 7.4 whatever LOGIN7 asked for, unlike SQL Server, which answers with the
    ' version both sides support.
    Raw({&H74, 0, 0, 4})     ' TDS 7.4
    BVarChar(prog)
    Raw({12, 0, 7, &HD0})    ' 12.0.2000
  End Sub

  Public Const DoneMore = 1, DoneError = 2, DoneCount = &H10, DoneAttn = &H20
  Public Const TokDone = &HFD, TokDoneProc = &HFE, TokDoneInProc = &HFF

  Public Sub Done(token As Integer, status As Integer, curCmd As Integer, count As Long)
    U8(token)
    U16(status)
    U16(curCmd)
    I64(count)
  End Sub

  Public Sub ErrorToken(number As Integer, cls As Integer, message As String, Optional info As Boolean = False)
    Dim server = "SQLSERVER"
    U8(If(info, &HAB, &HAA))
    U16(4 + 1 + 1 + 2 + message.Length * 2 + 1 + server.Length * 2 + 1 + 4)
    I32(number)
    U8(1)
    U8(cls)
    UsVarChar(message)
    BVarChar(server)
    U8(0)
    I32(1)
  End Sub

  Public Sub ReturnStatus(v As Integer)
    U8(&H79)
    I32(v)
  End Sub

  ''' <summary>RETURNVALUE of an int OUTPUT parameter (the handle of sp_prepexec).</summary>
  Public Sub ReturnValue(name As String, value As Integer)
    U8(&HAC)
    U16(0)
    BVarChar(name)
    U8(1)
    I32(0)
    U16(0)
    U8(&H26) : U8(4)
    U8(4) : I32(value)
  End Sub

  Public Sub ColMetadata(cols As List(Of TdsColumn))
    U8(&H81)
    U16(cols.Count)
    ' Every column is flagged nullable and nothing else, with user type 0, unlike SQL Server,
    ' which reports each column's nullability, identity and updatability.
    For Each c In cols
      I32(0)        ' user type
      U16(1)        ' flags: nullable
      Select Case c.Kind
        Case "I"c : U8(&H26) : U8(c.Size)
        Case "B"c : U8(&H68) : U8(1)
        Case "D"c : U8(&H6F) : U8(8)
        Case "F"c : U8(&H6D) : U8(c.Size)
        Case "N"c : U8(&H6A) : U8(DecimalBytes(c.Precision) + 1) : U8(c.Precision) : U8(c.Scale)
        ' Every short string column is declared as nvarchar of 8000 bytes, whatever its length in
        ' the database, unlike SQL Server, which sends the declared length.
        Case "S"c : U8(&HE7) : U16(8000) : Raw(Collation)
        Case "M"c : U8(&HE7) : U16(&HFFFF) : Raw(Collation)
        ' Binary columns always go out as varbinary(max), unlike SQL Server, which reports their
        ' declared length.
        Case "X"c : U8(&HA5) : U16(&HFFFF)
        Case "G"c : U8(&H24) : U8(16)
      End Select
      BVarChar(c.Name)
    Next
  End Sub

  Private Shared Function DecimalBytes(precision As Integer) As Integer
    Return If(precision <= 9, 4, If(precision <= 19, 8, If(precision <= 28, 12, 16)))
  End Function

  Public Sub Row(cols As List(Of TdsColumn), values As Object())
    U8(&HD1)
    For i = 0 To cols.Count - 1
      Dim c = cols(i), v = values(i)
      Dim isNull = v Is Nothing OrElse TypeOf v Is DBNull
      Select Case c.Kind
        Case "I"c
          If isNull Then
            U8(0)
          Else
            U8(c.Size)
            Dim l = Convert.ToInt64(v)
            For k = 0 To c.Size - 1
              U8(CInt((l >> (8 * k)) And 255))
            Next
          End If
        Case "B"c
          If isNull Then U8(0) Else U8(1) : U8(If(CBool(v), 1, 0))
        Case "D"c
          If isNull Then
            U8(0)
          Else
            Dim t = CDate(v)
            Dim days = CInt((t.Date - New DateTime(1900, 1, 1)).TotalDays)
            Dim ticks = CLng(Math.Round(t.TimeOfDay.TotalMilliseconds * 0.3))
            If ticks >= 25920000 Then days += 1 : ticks = 0
            U8(8)
            I32(days)
            I32(CInt(ticks))
          End If
        Case "F"c
          If isNull Then
            U8(0)
          ElseIf c.Size = 4 Then
            U8(4) : Raw(BitConverter.GetBytes(CSng(v)))
          Else
            U8(8) : Raw(BitConverter.GetBytes(CDbl(v)))
          End If
        Case "N"c
          If isNull Then
            U8(0)
          Else
            Dim dv = Math.Round(CDec(v), c.Scale, MidpointRounding.AwayFromZero)
            Dim digits = Math.Abs(dv).ToString("F" & c.Scale, CultureInfo.InvariantCulture).Replace(".", "")
            Dim mag = Numerics.BigInteger.Parse(digits).ToByteArray()
            Dim n = DecimalBytes(c.Precision)
            U8(n + 1)
            U8(If(dv < 0, 0, 1))
            For k = 0 To n - 1
              U8(If(k < mag.Length, mag(k), 0))
            Next
          End If
        Case "S"c
          If isNull Then
            U16(&HFFFF)
          Else
            Dim b = Encoding.Unicode.GetBytes(Convert.ToString(v, CultureInfo.InvariantCulture))
            U16(b.Length)
            Raw(b)
          End If
        Case "M"c, "X"c
          If isNull Then
            I64(-1)
          Else
            Dim b = If(c.Kind = "X"c, CType(v, Byte()), Encoding.Unicode.GetBytes(Convert.ToString(v, CultureInfo.InvariantCulture)))
            I64(b.Length)
            If b.Length > 0 Then I32(b.Length) : Raw(b)
            I32(0)
          End If
        Case "G"c
          If isNull Then U8(0) Else U8(16) : Raw(CType(v, Guid).ToByteArray())
      End Select
    Next
  End Sub
End Class
