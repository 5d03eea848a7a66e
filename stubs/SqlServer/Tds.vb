' Stand-in for SQL Server (test use only): the TDS 7.4 side of one client connection -
' PRELOGIN, LOGIN7, SQL batch, RPC sp_executesql, ATTENTION; results as tokens.
Imports System.IO
Imports System.Net.Sockets
Imports System.Numerics
Imports System.Text
Imports System.Text.RegularExpressions
Imports System.Threading
Imports Microsoft.Data.Sqlite

' Token stream writer (little-endian).
Public Class TokenWriter
    Public ReadOnly Ms As New MemoryStream
    Public ReadOnly W As New BinaryWriter(Ms)
    Sub Put(ParamArray b As Byte())
        W.Write(b)
    End Sub
    Shared Function BVarChar(s As String) As Byte() ' B_VARCHAR: length in characters, then UCS-2
        Return New Byte() {CByte(s.Length)}.Concat(Encoding.Unicode.GetBytes(s)).ToArray()
    End Function
    Function Start(token As Byte) As Long ' a token with a 2-byte length
        Put(token, 0, 0)
        Return Ms.Position
    End Function
    Sub Finish(start As Long)
        Dim e = Ms.Position
        Ms.Position = start - 2
        W.Write(CUShort(e - start))
        Ms.Position = e
    End Sub
    Sub Done(status As Integer, cmd As Integer, count As Long, Optional token As Byte = &HFD)
        Put(token)
        W.Write(CUShort(status))
        W.Write(CUShort(cmd))
        W.Write(CLng(count))
    End Sub
    Sub Err(msg As String)
        msg = Left(msg, 4000)
        Dim s = Start(&HAA)
        ' Every failure goes out as error number 50000, state 1, class 16, with server name
        ' SQLite, whatever went wrong; SQL Server sends the number and severity of the actual
        ' error.
        W.Write(CInt(50000))
        Put(1, 16) ' state, class (16: the statement failed)
        W.Write(CUShort(msg.Length))
        Put(Encoding.Unicode.GetBytes(msg))
        Put(BVarChar("SQLite"))
        Put(0)
        W.Write(CInt(1))
        Finish(s)
    End Sub
    Sub Env(type As Byte, nv As Byte(), ov As Byte()) ' ENVCHANGE; values as B_VARBYTE (or B_VARCHAR from BVarChar)
        Dim s = Start(&HE3)
        Put(type)
        Put(nv)
        Put(ov)
        Finish(s)
    End Sub
End Class

' Reader over a request message.
Public Class MessageReader
    Public ReadOnly M As Byte()
    Public Pos As Integer
    Sub New(m As Byte(), pos As Integer)
        Me.M = m
        Me.Pos = pos
    End Sub
    Function U8() As Integer
        Pos += 1
        Return M(Pos - 1)
    End Function
    Function U16() As Integer
        Pos += 2
        Return BitConverter.ToUInt16(M, Pos - 2)
    End Function
    Function Bytes(n As Integer) As Byte()
        Dim b(n - 1) As Byte
        Array.Copy(M, Pos, b, 0, n)
        Pos += n
        Return b
    End Function
    Function Str(chars As Integer) As String
        Return Encoding.Unicode.GetString(Bytes(chars * 2))
    End Function
    ' Reads TYPE_INFO and value of an RPC parameter; returns Long, Double or String (datetime as text), Nothing for NULL.
    Function Value() As Object
        Dim type = U8()
        Select Case type
            Case &H26, &H68, &H6F ' INTN, BITN, DATETIMEN
                U8()
                Dim n = U8()
                If n = 0 Then Return Nothing
                Dim b = Bytes(n)
                Select Case type
                    Case &H26 : Return If(n = 1, CLng(b(0)), If(n = 2, CLng(BitConverter.ToInt16(b, 0)), If(n = 4, CLng(BitConverter.ToInt32(b, 0)), BitConverter.ToInt64(b, 0))))
                    Case &H68 : Return If(b(0) <> 0, 1L, 0L)
                End Select
                Return DateText(New DateTime(1900, 1, 1).AddDays(BitConverter.ToInt32(b, 0)).AddMilliseconds(Math.Round(BitConverter.ToUInt32(b, 4) * 10 / 3.0)))
            Case &H6A, &H6C ' DECIMALN, NUMERICN
                U8()
                U8()
                Dim scale = U8(), n = U8()
                If n = 0 Then Return Nothing
                Dim sign = U8()
                Dim mag = New BigInteger(Bytes(n - 1).Concat({CByte(0)}).ToArray())
                If sign = 0 Then mag = -mag
                If scale = 0 AndAlso mag >= Long.MinValue AndAlso mag <= Long.MaxValue Then Return CLng(mag)
                Return CDbl(mag) / Math.Pow(10, scale)
            Case &HA7, &HAF, &HE7, &HEF ' BIGVARCHAR, BIGCHAR, NVARCHAR, NCHAR
                Dim max = U16(), coll = Bytes(5)
                Dim b As Byte()
                If max = &HFFFF Then ' PLP: total length, then chunks up to a zero-length one
                    Pos += 8
                    If BitConverter.ToInt64(M, Pos - 8) = -1 Then Return Nothing
                    Dim ms As New MemoryStream
                    Do
                        Dim n = BitConverter.ToInt32(Bytes(4), 0)
                        If n = 0 Then Exit Do
                        ms.Write(Bytes(n), 0, n)
                    Loop
                    b = ms.ToArray()
                Else
                    Dim n = U16()
                    If n = &HFFFF Then Return Nothing
                    b = Bytes(n)
                End If
                If type = &HE7 OrElse type = &HEF Then Return Encoding.Unicode.GetString(b)
                Return Encoding.GetEncoding(CodePage(coll)).GetString(b)
        End Select
        ' Any other parameter type throws here, which fails the whole RPC request; SQL Server
        ' accepts every TDS parameter type.
        Throw New NotSupportedException("parameter type 0x" & type.ToString("X2") & " is not supported")
    End Function

    ' Code page of a collation (varchar parameters are encoded in it).
    Shared Function CodePage(c As Byte()) As Integer
        If (c(3) And 4) <> 0 Then Return 65001
        If c(4) <> 0 Then Return 1252
        Select Case c(0) Or (CInt(c(1)) << 8) Or ((CInt(c(2)) And 15) << 16)
            Case &H404 : Return 950
        End Select
        Return 1252
    End Function
End Class

Public Class Session
    ' Chinese_Taiwan_Stroke_CI_AS: LCID 0x0404 (code page 950), case/kana/width-insensitive, sort id 0.
    Shared ReadOnly Collation As Byte() = {&H4, &H4, &HD0, 0, 0}
    ReadOnly client As TcpClient, net As NetworkStream
    Dim db As SqliteConnection, pktSize As Integer = 4096, granted As Integer

    Sub New(c As TcpClient)
        client = c
        net = c.GetStream()
    End Sub

    Sub Run()
        Try
            db = Engine.Open()
            Do
                Dim type As Byte, msg = ReadMessage(type)
                If msg Is Nothing Then Exit Do
                Dim t As New TokenWriter
                Select Case type
                    Case &H12 : Prelogin(t)
                    Case &H10 : Login(t, msg)
                    Case 1 : RunStatements(t, Encoding.Unicode.GetString(msg, HeadersEnd(msg), msg.Length - HeadersEnd(msg)), New List(Of KeyValuePair(Of String, Object)), &HFD, True)
                    Case 3 : Rpc(t, msg)
                    ' ATTENTION cancels nothing, since each request is answered in full before the
                    ' next is read; SQL Server stops the running request.
                    Case 6 : t.Done(&H20, 0, 0) ' attention acknowledged
                    Case Else
                        t.Err("TDS message type " & type & " is not supported")
                        t.Done(2, 0, 0)
                End Select
                Send(t.Ms.ToArray())
                If type = &H10 Then pktSize = granted
            Loop
        Catch ex As Exception When TypeOf ex Is IOException OrElse TypeOf ex Is SocketException ' client gone
        Catch ex As Exception
            Console.Error.WriteLine("connection closed: " & ex.ToString())
        Finally
            db?.Dispose()
            client.Close()
        End Try
    End Sub

    ' A whole message (packets up to the one with the end-of-message status bit); Nothing when the client hung up.
    Function ReadMessage(ByRef type As Byte) As Byte()
        Dim ms As New MemoryStream, hdr(7) As Byte
        Do
            If Not ReadFull(hdr) Then Return Nothing
            type = hdr(0)
            Dim body(hdr(2) * 256 + hdr(3) - 9) As Byte
            If Not ReadFull(body) Then Return Nothing
            ms.Write(body, 0, body.Length)
            If (hdr(1) And 1) <> 0 Then Return ms.ToArray()
        Loop
    End Function

    Function ReadFull(b As Byte()) As Boolean
        Dim got = 0
        Do While got < b.Length
            Dim n = net.Read(b, got, b.Length - got)
            If n <= 0 Then Return False
            got += n
        Loop
        Return True
    End Function

    ' Sends a tabular result message, split into packets of the negotiated size.
    Sub Send(data As Byte())
        Dim o As New MemoryStream, pos = 0, id = 1
        Do
            Dim n = Math.Min(pktSize - 8, data.Length - pos), last = pos + n >= data.Length
            o.Write({4, If(last, 1, 0), (n + 8) >> 8, (n + 8) And 255, 0, 0, id And 255, 0}.Select(Function(x) CByte(x)).ToArray(), 0, 8)
            o.Write(data, pos, n)
            pos += n
            id += 1
            If last Then Exit Do
        Loop
        net.Write(o.GetBuffer(), 0, o.Length)
    End Sub

    Shared Function HeadersEnd(m As Byte()) As Integer ' skips ALL_HEADERS
        If m.Length < 4 Then Return 0
        Dim n = BitConverter.ToInt32(m, 0)
        Return If(n >= 4 AndAlso n <= m.Length, n, 0)
    End Function

    Sub Prelogin(t As TokenWriter) ' options VERSION 14.0.1000, ENCRYPTION 2 (not supported), INSTOPT 0, MARS 0
        ' The client's PRELOGIN options are never read, so this reply is always the same; SQL
        ' Server answers according to what the client asked for.
        t.Put(0, 0, 21, 0, 6, 1, 0, 27, 0, 1, 2, 0, 28, 0, 1, 4, 0, 29, 0, 1, &HFF, 14, 0, 3, &HE8, 0, 0, 2, 0, 0)
    End Sub

    Sub Login(t As TokenWriter, m As Byte())
        ' No user name or password is checked, so every LOGIN7 succeeds; SQL Server refuses a
        ' login that fails authentication.
        Dim r As New MessageReader(m, BitConverter.ToUInt16(m, 68))
        Dim dbName = r.Str(BitConverter.ToUInt16(m, 70))
        ' An empty database name becomes CD here, where SQL Server would use the login's default
        ' database.
        t.Env(1, TokenWriter.BVarChar(If(dbName = "", "CD", dbName)), TokenWriter.BVarChar("master"))
        ' The collation sent is always this fixed one, whereas SQL Server reports the database's
        ' own collation.
        t.Env(7, New Byte() {5}.Concat(Collation).ToArray(), {0})
        Dim s = t.Start(&HAD) ' LOGINACK: SQL interface, TDS 7.4, program name, version 14.0.1000
        t.Put(1, &H74, 0, 0, 4)
        t.Put(TokenWriter.BVarChar("SQLite stand-in"))
        t.Put(14, 0, 3, &HE8)
        t.Finish(s)
        Dim size = BitConverter.ToInt32(m, 8)
        granted = Math.Max(512, Math.Min(32767, If(size = 0, 4096, size)))
        t.Env(4, TokenWriter.BVarChar(granted.ToString()), TokenWriter.BVarChar("4096"))
        t.Done(0, 0, 0)
    End Sub

    ' Runs the statements of text, each answered by its result set (if any) and a DONE-type token.
    Function RunStatements(t As TokenWriter, text As String, prms As List(Of KeyValuePair(Of String, Object)), doneTok As Byte, final As Boolean) As Boolean
        Dim stmts = SplitTop(text, ";"c).Where(Function(x) Not IsBlank(x)).ToList()
        If stmts.Count = 0 Then t.Done(If(final, 0, 1), 0, 0, doneTok)
        For i = 0 To stmts.Count - 1
            Dim more = If(i < stmts.Count - 1 OrElse Not final, 1, 0)
            Try
                Dim r = Engine.Exec(db, stmts(i), prms), body As New TokenWriter
                If r.IsQuery Then WriteResult(body, r)
                t.Put(body.Ms.ToArray())
                Dim counted = r.IsQuery OrElse r.CurCmd <> 0
                t.Done(more Or If(counted, &H10, 0), If(r.IsQuery, &HC1, r.CurCmd), If(counted, r.Count, 0), doneTok)
            Catch ex As Exception
                t.Err(ex.Message)
                t.Done(2 Or If(final, 0, 1), 0, 0, doneTok)
                ' A failing statement ends the batch here and the later statements never run; SQL
                ' Server goes on to the next statement after errors such as a constraint
                ' violation.
                Return False
            End Try
        Next
        Return True
    End Function

    Sub Rpc(t As TokenWriter, m As Byte())
        Dim r As New MessageReader(m, HeadersEnd(m))
        Do While r.Pos < m.Length
            Dim ok = False, proc = "", prms As New List(Of KeyValuePair(Of String, Object))
            Try
                Dim n = r.U16()
                proc = If(n = &HFFFF, If(r.U16() = 10, "sp_executesql", "#" & BitConverter.ToUInt16(m, r.Pos - 2)), r.Str(n))
                r.U16() ' option flags
                Do While r.Pos < m.Length AndAlso m(r.Pos) <> &HFF AndAlso m(r.Pos) <> &H80
                    Dim name = r.Str(r.U8())
                    r.U8() ' status flags
                    prms.Add(New KeyValuePair(Of String, Object)(name, r.Value()))
                Loop
            Catch ex As Exception
                t.Err(ex.Message)
                t.Done(2, 0, 0, &HFE)
                Return
            End Try
            Dim last = r.Pos >= m.Length
            If Not last Then r.U8() ' batch separator
            If Regex.IsMatch(proc, "^((\[?sys\]?|\[?dbo\]?)\.)?\[?sp_executesql\]?$", RegexOptions.IgnoreCase) AndAlso prms.Count > 0 AndAlso TypeOf prms(0).Value Is String Then
                ' The second parameter, the declaration list, is skipped unread, so values keep
                ' the types they arrived in; SQL Server converts them to the declared types.
                ok = RunStatements(t, prms(0).Value, prms.Skip(2).ToList(), &HFF, False)
            Else
                ' Every procedure name other than sp_executesql gets this error; SQL Server would
                ' run an existing procedure of that name.
                t.Err("Could not find stored procedure '" & proc & "'.")
            End If
            t.Put(&H79) ' RETURNSTATUS
            t.W.Write(If(ok, 0, 1))
            t.Done(If(ok, 0, 2) Or If(last, 0, 1), 0, 0, &HFE)
        Loop
    End Sub

    ' COLMETADATA and ROW tokens of a result set.
    Sub WriteResult(t As TokenWriter, r As ResultSet)
        t.Put(&H81)
        t.W.Write(CUShort(r.Types.Count))
        For i = 0 To r.Types.Count - 1
            Dim c = r.Types(i)
            t.W.Write(CInt(0)) ' user type
            t.W.Write(CUShort(If(c.Identity, &H11, 1))) ' nullable (+ identity)
            Select Case c.Kind
                Case ColumnKind.Int : t.Put(&H26, c.Size)
                Case ColumnKind.Bit : t.Put(&H68, 1)
                Case ColumnKind.Dec : t.Put(&H6A, DecLen(c.Prec), c.Prec, c.Scale)
                Case ColumnKind.Flt : t.Put(&H6D, c.Size)
                Case ColumnKind.Dt : t.Put(&H6F, 8)
                Case Else
                    t.Put(&HE7)
                    t.W.Write(CUShort(c.Size))
                    t.Put(Collation)
            End Select
            t.Put(TokenWriter.BVarChar(Left(r.Names(i), 128)))
        Next
        For Each row In r.Rows
            t.Put(&HD1)
            For i = 0 To row.Length - 1 : WriteValue(t, r.Types(i), row(i)) : Next
        Next
    End Sub

    Shared Function DecLen(p As Integer) As Integer
        Return If(p <= 9, 5, If(p <= 19, 9, If(p <= 28, 13, 17)))
    End Function

    Sub WriteValue(t As TokenWriter, c As ColType, v As Object)
        Dim inv = Globalization.CultureInfo.InvariantCulture
        If v Is Nothing Then
            If c.Kind = ColumnKind.Str Then t.W.Write(CUShort(&HFFFF)) Else t.Put(0)
            Return
        End If
        Select Case c.Kind
            Case ColumnKind.Int
                Dim n = Convert.ToInt64(v, inv)
                Dim lim = 1L << (c.Size * 8 - 1)
                If c.Size < 8 AndAlso (n >= lim OrElse n < -lim) Then Throw New OverflowException("Arithmetic overflow converting " & n & " to a " & c.Size & "-byte integer.")
                t.Put(c.Size)
                t.W.Write(BitConverter.GetBytes(n), 0, c.Size)
            Case ColumnKind.Bit
                Dim f As Boolean
                t.Put(1, If(If(TypeOf v Is String AndAlso Boolean.TryParse(v, f), f, Convert.ToDouble(v, inv) <> 0), 1, 0))
            Case ColumnKind.Flt
                Dim d = Convert.ToDouble(v, inv)
                t.Put(c.Size)
                t.W.Write(d)
            Case ColumnKind.Dec
                Dim d = Decimal.Round(Convert.ToDecimal(v, inv), c.Scale, MidpointRounding.AwayFromZero)
                Dim mag = BigInteger.Abs(New BigInteger(d * CDec(Math.Pow(10, c.Scale))))
                If mag >= BigInteger.Pow(10, c.Prec) Then Throw New OverflowException("Arithmetic overflow converting " & d & " to decimal(" & c.Prec & "," & c.Scale & ").")
                Dim len = DecLen(c.Prec), mb = mag.ToByteArray(), buf(len - 2) As Byte
                Array.Copy(mb, buf, Math.Min(mb.Length, buf.Length))
                t.Put(len, If(d < 0, 0, 1))
                t.Put(buf)
            Case ColumnKind.Dt
                Dim d = ParseDate(v)
                Dim days = (d.Date - New DateTime(1900, 1, 1)).Days, ticks = CLng(Math.Round(d.TimeOfDay.Ticks * 300.0 / TimeSpan.TicksPerSecond))
                If ticks >= 300L * 86400 Then
                    days += 1
                    ticks = 0
                End If
                t.Put(8)
                t.W.Write(CInt(days))
                t.W.Write(CUInt(ticks))
            Case Else ' nvarchar; a blob as hex text
                ' A blob goes out as text starting with 0x in an nvarchar column; SQL Server sends
                ' binary data as varbinary.
                Dim b = Encoding.Unicode.GetBytes(If(TypeOf v Is Byte(), "0x" & Convert.ToHexString(CType(v, Byte())), Convert.ToString(v, inv)))
                If b.Length > 65534 Then Throw New OverflowException("value too long for a result column (" & b.Length & " bytes)")
                t.W.Write(CUShort(b.Length))
                t.Put(b)
        End Select
    End Sub
End Class
