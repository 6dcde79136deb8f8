' Stand-in for SQL Server: TDS 7.4 (prelogin, login, SQL batch, sp_executesql RPC, transaction manager, results).
Imports System.IO
Imports System.Net.Sockets
Imports System.Text
Imports Npgsql

' Response tokens of one request.
Public Class TdsOut
  Public ReadOnly Ms As New MemoryStream
  Shared ReadOnly Collation As Byte() = {&H9, &H4, &HD0, 0, &H34}
  Dim LastDone As Long = -1

  Sub U8(v As Integer)
    Ms.WriteByte(CByte(v And 255))
  End Sub

  Sub U16(v As Integer)
    U8(v) : U8(v >> 8)
  End Sub

  Sub I32(v As Integer)
    Raw(BitConverter.GetBytes(v))
  End Sub

  Sub I64(v As Long)
    Raw(BitConverter.GetBytes(v))
  End Sub

  Sub Raw(b As Byte())
    Ms.Write(b, 0, b.Length)
  End Sub

  Sub BStr(s As String)
    U8(s.Length) : Raw(Encoding.Unicode.GetBytes(s))
  End Sub

  Sub Done(tok As Integer, status As Integer, cmd As Integer, count As Long)
    U8(tok) : LastDone = Ms.Position : U16(status) : U16(cmd) : I64(count)
  End Sub

  ' Ends a SQL batch: the last DONE loses its MORE bit, or a final DONE follows.
  Sub Finish()
    If LastDone = Ms.Length - 12 Then Ms.GetBuffer()(CInt(LastDone)) = Ms.GetBuffer()(CInt(LastDone)) And CByte(&HFE) Else Done(&HFD, 0, 0, 0)
  End Sub

  Sub Env(type As Integer, nv As Byte(), ov As Byte())
    U8(&HE3) : U16(3 + nv.Length + ov.Length) : U8(type) : U8(nv.Length) : Raw(nv) : U8(ov.Length) : Raw(ov)
  End Sub

  Sub EnvStr(type As Integer, nv As String, ov As String)
    U8(&HE3) : U16(3 + 2 * (nv.Length + ov.Length)) : U8(type) : BStr(nv) : BStr(ov)
  End Sub

  Sub LoginAck(db As String, packetSize As Integer)
    EnvStr(1, db, "master")
    Env(7, Collation, {})
    Dim name = "SQL Server stand-in"
    U8(&HAD) : U16(10 + 2 * name.Length) : U8(1) : Raw({&H74, 0, 0, 4}) : BStr(name) : Raw({15, 0, 7, &HD0})
    EnvStr(4, packetSize.ToString(), "4096")
    Done(&HFD, 0, 0, 0)
  End Sub

  Sub ErrorTok(msg As String)
    U8(&HAA) : U16(15 + 2 * msg.Length + 2 * 6) : I32(50000) : U8(1) : U8(16)
    U16(msg.Length) : Raw(Encoding.Unicode.GetBytes(msg)) : BStr("SQLPG1") : BStr("") : I32(1)
  End Sub

  ' COLMETADATA, ROWs and DONE of one statement. Rows are buffered, so decimal scale follows the
  ' values: scale at most 28 and all digits within 28, as a .NET Decimal holds.
  Sub Result(r As QResult, tok As Integer)
    If r.Names Is Nothing Then
      If r.Cmd <> 0 AndAlso r.Affected >= 0 Then Done(tok, &H11, r.Cmd, r.Affected) Else Done(tok, 1, 0, 0)
      Return
    End If
    Dim n = r.Names.Length, kind(n - 1) As Char, scale(n - 1) As Integer
    For c = 0 To n - 1
      kind(c) = KindOf(r.Types(c).Name)
      Dim sc = 0, digits = 0
      For Each row In r.Rows
        Dim v = row(c)
        If v Is DBNull.Value OrElse kind(c) <> "d"c Then Continue For
        sc = Math.Max(sc, (Decimal.GetBits(CDec(v))(3) >> 16) And 255)
        digits = Math.Max(digits, Decimal.Truncate(Math.Abs(CDec(v))).ToString().Length)
      Next
      scale(c) = Math.Max(0, Math.Min(sc, 28 - digits))
    Next
    U8(&H81) : U16(n)
    For c = 0 To n - 1
      ' Each column is flagged nullable, whatever its table declares, unlike SQL Server.
      I32(0) : U16(1)
      Select Case kind(c)
        Case "2"c, "4"c, "8"c : U8(&H26) : U8(AscW(kind(c)) - 48)
        Case "d"c : U8(&H6A) : U8(17) : U8(38) : U8(scale(c))
        Case "t"c : U8(&H6F) : U8(8)
        ' Any other .NET type, Boolean and Double among them, goes out as NVARCHAR text, where SQL
        ' Server would send bit or float.
        Case Else : U8(&HE7) : U16(8000) : Raw(Collation)
      End Select
      BStr(r.Names(c))
    Next
    For Each row In r.Rows
      U8(&HD1)
      For c = 0 To n - 1
        Value(kind(c), scale(c), row(c))
      Next
    Next
    Done(tok, &H11, &HC1, r.Rows.Count)
  End Sub

  ' Result type by .NET type: 2/4/8 INTN, d DECIMALN, t DATETIMN, s NVARCHAR.
  Shared Function KindOf(typeName As String) As Char
    Select Case typeName
      Case "Int16" : Return "2"c
      Case "Int32" : Return "4"c
      Case "Int64" : Return "8"c
      Case "Decimal" : Return "d"c
      Case "DateTime" : Return "t"c
    End Select
    Return "s"c
  End Function

  Shared Function Text(v As Object) As String
    Return Convert.ToString(v, Globalization.CultureInfo.InvariantCulture)
  End Function

  Sub Value(kind As Char, scale As Integer, v As Object)
    If v Is DBNull.Value Then
      If kind = "s"c Then U16(&HFFFF) Else U8(0)
      Return
    End If
    Select Case kind
      Case "2"c : U8(2) : U16(CShort(v))
      Case "4"c : U8(4) : I32(CInt(v))
      Case "8"c : U8(8) : I64(CLng(v))
      Case "d"c
        Dim d = Math.Round(CDec(v), scale), m = 1D
        For k = 1 To scale : m *= 10D : Next
        Dim bits = Decimal.GetBits(Decimal.Truncate(Math.Abs(d) * m))
        U8(17) : U8(If(d < 0, 0, 1)) : I32(bits(0)) : I32(bits(1)) : I32(bits(2)) : I32(0)
      Case "t"c
        Dim t = CDate(v)
        Dim days = (t.Date - New DateTime(1900, 1, 1)).Days, t300 = CLng(Math.Round(t.TimeOfDay.Ticks * 3 / 100000.0))
        If t300 >= 25920000 Then days += 1 : t300 = 0
        U8(8) : I32(days) : I32(CInt(t300))
      Case Else
        Dim b = Encoding.Unicode.GetBytes(Text(v))
        U16(b.Length) : Raw(b)
    End Select
  End Sub
End Class

' Reads request payloads.
Public Class Rd
  Public ReadOnly P As Byte()
  Public Pos As Integer

  Sub New(b As Byte())
    P = b
  End Sub

  Function U8() As Integer
    Pos += 1 : Return P(Pos - 1)
  End Function

  Function U16() As Integer
    Pos += 2 : Return BitConverter.ToUInt16(P, Pos - 2)
  End Function

  Function Bytes(n As Integer) As Byte()
    Dim b(n - 1) As Byte
    Array.Copy(P, Pos, b, 0, n) : Pos += n
    Return b
  End Function

  Function Str(chars As Integer) As String
    Return Encoding.Unicode.GetString(Bytes(2 * chars))
  End Function

  ' TYPE_INFO and value of one RPC parameter.
  Function Value() As Object
    Dim t = U8(), b As Byte(), n As Integer
    Select Case t
      Case &H26, &H68, &H6F ' INTN BITN DATETIMN
        U8() : n = U8()
        If n = 0 Then Return DBNull.Value
        b = Bytes(n)
        Select Case t
          Case &H26 : Return BitConverter.ToInt32(b, 0)
          Case &H68 : Return b(0) <> 0
        End Select
        Return New DateTime(1900, 1, 1).AddDays(BitConverter.ToInt32(b, 0)).AddMilliseconds(Math.Round(BitConverter.ToUInt32(b, 4) * 10 / 3.0))
      Case &H6C ' NUMERICN
        U8() : U8()
        Dim sc = U8()
        n = U8()
        If n = 0 Then Return DBNull.Value
        Dim positive = U8() = 1, m(15) As Byte
        Array.Copy(Bytes(n - 1), m, n - 1)
        Return New Decimal(BitConverter.ToInt32(m, 0), BitConverter.ToInt32(m, 4), BitConverter.ToInt32(m, 8), Not positive, CByte(sc))
      Case Else ' NVARCHAR
        U16() : Bytes(5)
        n = U16()
        If n = &HFFFF Then Return DBNull.Value
        Return Encoding.Unicode.GetString(Bytes(n))
    End Select
  End Function
End Class

' One client connection with its own PostgreSQL connection.
Public Class Session
  ReadOnly Cl As TcpClient, Ns As NetworkStream, Spid As Integer
  Dim PacketSize As Integer = 4096, PacketId As Integer, TxId As Long
  Dim Eng As Engine

  Sub New(c As TcpClient, id As Integer)
    Cl = c : Ns = c.GetStream() : Spid = id
    Cl.NoDelay = True
  End Sub

  Sub Run()
    Try
      Do
        Dim typ = 0, status = 0
        Dim p = ReadMessage(typ, status)
        If p Is Nothing Then Exit Do
        Dim o As New TdsOut
        Select Case typ
          Case 18 ' PRELOGIN: version 15.0.2000, encryption not supported, no MARS
            o.Raw({0, 0, 21, 0, 6, 1, 0, 27, 0, 1, 2, 0, 28, 0, 1, 4, 0, 29, 0, 1, &HFF, 15, 0, 7, &HD0, 0, 0, 2, 0, 0})
          Case 16
            Login(p, o)
          Case Else
            ' A reset only points the search path back at the login database; other session state
            ' stays, which SQL Server's reset would clear.
            If (status And &H18) <> 0 Then Eng.Reset() : o.Env(18, {}, {})
            Request(typ, p, o)
        End Select
        Send(o.Ms.ToArray())
      Loop
    Catch ex As Exception
      If TypeOf ex IsNot IOException Then Console.Error.WriteLine(ex.Message)
    Finally
      If Eng IsNot Nothing Then Eng.Conn.Dispose()
      Cl.Close()
    End Try
  End Sub

  Function ReadMessage(ByRef typ As Integer, ByRef status As Integer) As Byte()
    Dim ms As New MemoryStream, h(7) As Byte
    Do
      If Not Fill(h) Then Return Nothing
      typ = h(0) : status = status Or h(1)
      Dim body((CInt(h(2)) << 8 Or h(3)) - 9) As Byte
      If Not Fill(body) Then Return Nothing
      ms.Write(body, 0, body.Length)
    Loop Until (h(1) And 1) <> 0
    Return ms.ToArray()
  End Function

  Function Fill(b As Byte()) As Boolean
    Dim n = 0
    While n < b.Length
      Dim k = Ns.Read(b, n, b.Length - n)
      If k <= 0 Then Return False
      n += k
    End While
    Return True
  End Function

  Sub Send(data As Byte())
    Dim pos = 0
    Do
      Dim n = Math.Min(PacketSize - 8, data.Length - pos), last = pos + n >= data.Length
      Dim pk(n + 7) As Byte
      pk(0) = 4 : pk(1) = If(last, 1, 0) : pk(2) = (n + 8) >> 8 : pk(3) = (n + 8) And 255
      pk(4) = Spid >> 8 : pk(5) = Spid And 255 : pk(6) = PacketId And 255
      Array.Copy(data, pos, pk, 8, n)
      Ns.Write(pk, 0, pk.Length)
      PacketId += 1 : pos += n
    Loop Until pos >= data.Length
  End Sub

  ' LOGIN7: any user is accepted; the database field sets the search path.
  Sub Login(p As Byte(), o As TdsOut)
    Dim db = Encoding.Unicode.GetString(p, BitConverter.ToUInt16(p, 68), 2 * BitConverter.ToUInt16(p, 70))
    Dim c As New NpgsqlConnection(PgConn)
    c.Open()
    Eng = New Engine(c, db)
    PacketSize = BitConverter.ToInt32(p, 8)
    o.LoginAck(db, PacketSize)
  End Sub

  Sub Request(typ As Integer, p As Byte(), o As TdsOut)
    Dim rd As New Rd(p) With {.Pos = BitConverter.ToInt32(p, 0)} ' after ALL_HEADERS
    Try
      Select Case typ
        Case 1
          Eng.RunBatch(Encoding.Unicode.GetString(p, rd.Pos, p.Length - rd.Pos), New Dictionary(Of String, Object), o, &HFD)
          o.Finish()
        Case 3
          Rpc(rd, o)
        Case 14
          ' Other requests, such as saving a transaction, do nothing here and only get a DONE,
          ' with no error.
          Select Case rd.U16()
            Case 5 : Eng.Tx("BEGIN") : TxId += 1 : o.Env(8, BitConverter.GetBytes(TxId), {})
            Case 7 : Eng.Tx("COMMIT") : o.Env(9, {}, BitConverter.GetBytes(TxId))
            Case 8 : Eng.Tx("ROLLBACK") : o.Env(10, {}, BitConverter.GetBytes(TxId))
          End Select
          o.Done(&HFD, 0, 0, 0)
      End Select
    Catch ex As Exception
      Dim pg = TryCast(ex, PostgresException)
      o.ErrorTok(If(pg IsNot Nothing, pg.MessageText, ex.Message))
      o.Done(If(typ = 3, &HFE, &HFD), 2, 0, 0)
    End Try
  End Sub

  ' sp_executesql: @stmt, @params, then the parameter values.
  Sub Rpc(rd As Rd, o As TdsOut)
    ' The procedure id is skipped unread, so any RPC runs as sp_executesql here.
    rd.Pos += 6 ' procedure id and option flags
    Dim prms As New Dictionary(Of String, Object), sql = "", k = 0
    While rd.Pos < rd.P.Length
      Dim name = rd.Str(rd.U8())
      rd.U8()
      Dim v = rd.Value()
      If k = 0 Then sql = CStr(v)
      If k > 1 Then prms(name.ToUpperInvariant()) = v
      k += 1
    End While
    Eng.RunBatch(sql, prms, o, &HFF)
    ' The return status is always 0 and no output parameter values are sent back.
    o.U8(&H79) : o.I32(0)
    o.Done(&HFE, 0, 0, 0)
  End Sub
End Class
