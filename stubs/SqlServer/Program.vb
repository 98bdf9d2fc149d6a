' Stand-in for Microsoft SQL Server (stubs/SqlServer): a console program that listens on 127.0.0.1 and speaks the
' part of TDS 7.4 that Mono's System.Data.SqlClient uses: PRELOGIN without encryption, LOGIN7, SQL batches,
' RPC sp_executesql with typed parameters, typed result sets with browse-mode key information, row counts in DONE
' tokens and errors as ERROR tokens. Start: mono SqlServer.exe <port> <database-file> <schema-script>
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Text
Imports System.Threading

''' <summary>
''' Main opens the shared SqlEngine, then accepts connections forever and starts one background
''' thread per client, each running a TdsSession over that same engine. A session reads one message
''' at a time, reassembled from its packets, and dispatches on the message type: prelogin, login,
''' SQL batch, RPC or attention. It answers with a token stream built by Tokens, which Send cuts
''' into packets of at most 4096 bytes. Reader turns RPC parameters into .NET values that reach the
''' engine as a dictionary. Tokens.ResultSet turns each StatementResult back into COLMETADATA,
''' browse tokens and ROW tokens.
''' </summary>
Public Module Program
    Public Function Main(args As String()) As Integer
        If args.Length < 3 Then
            Console.Error.WriteLine("Aufruf: mono SqlServer.exe <Port> <Datenbankdatei> <Schema-Skript>")
            Return 2
        End If
        Dim engine As SqlEngine
        Try
            engine = New SqlEngine(args(1), args(2))
        Catch ex As Exception
            Console.Error.WriteLine("Datenbank " & args(1) & ": " & ex.Message)
            Return 1
        End Try
        Dim listener As New TcpListener(IPAddress.Loopback, CInt(args(0)))
        listener.Start()
        Console.WriteLine("SQL-Server-Stand-in auf 127.0.0.1," & args(0) & " mit " & engine.DbFile)
        Do
            Dim client = listener.AcceptTcpClient()
            Dim th As New Thread(AddressOf New TdsSession(client, engine).Run)
            th.IsBackground = True
            th.Start()
        Loop
    End Function
End Module

''' <summary>One client connection.</summary>
Public Class TdsSession
    Private Const PacketSize As Integer = 4096
    Private ReadOnly Client As TcpClient
    Private ReadOnly Stream As NetworkStream
    Private ReadOnly Engine As SqlEngine
    Private ReadOnly State As New Session

    Public Sub New(client As TcpClient, engine As SqlEngine)
        Me.Client = client : Me.Engine = engine
        Stream = client.GetStream()
    End Sub

    Public Sub Run()
        Try
            Using Client
                Do
                    Dim type As Byte, reset As Boolean
                    Dim msg = ReadMessage(type, reset)
                    If msg Is Nothing Then Exit Do
                    If reset Then State.Reset()
                    Dim w As New Tokens
                    Select Case type
                        Case &H12 : Send(PreLoginReply())
                        Case &H10 : Send(LoginReply(msg))
                        Case &H1
                            Dim text = Encoding.Unicode.GetString(msg, SkipHeaders(msg), msg.Length - SkipHeaders(msg))
                            Results(w, text, Nothing, False)
                            Send(w.ToArray)
                        Case &H3 : Rpc(w, msg) : Send(w.ToArray)
                        ' An attention always gets its acknowledgement at once. The previous batch
                        ' has already run to its end before the next message is read, so nothing
                        ' is cancelled as on SQL Server.
                        Case &H6 : w.Done(&HFD, &H20, 0, 0) : Send(w.ToArray)
                        Case Else
                            w.ErrorToken(50000, "Unsupported TDS message type " & type & ".")
                            w.Done(&HFD, &H2, 0, 0) : Send(w.ToArray)
                    End Select
                Loop
            End Using
        Catch ex As IOException
        Catch ex As ObjectDisposedException
        Catch ex As Exception
            Console.Error.WriteLine(ex.ToString)
        End Try
    End Sub

    Private Function ReadExact(n As Integer) As Byte()
        Dim b(n - 1) As Byte, got = 0
        While got < n
            Dim r = Stream.Read(b, got, n - got)
            If r <= 0 Then Return Nothing
            got += r
        End While
        Return b
    End Function

    ''' <summary>Reads the packets of one message; reset tells that the client asked for a session reset.</summary>
    Private Function ReadMessage(ByRef type As Byte, ByRef reset As Boolean) As Byte()
        Dim ms As New MemoryStream, first = True
        Do
            Dim h = ReadExact(8)
            If h Is Nothing Then Return Nothing
            If first Then type = h(0) : reset = (h(1) And &H18) <> 0 : first = False
            Dim body = ReadExact(((CInt(h(2)) << 8) Or h(3)) - 8)
            If body Is Nothing Then Return Nothing
            ms.Write(body, 0, body.Length)
            If (h(1) And 1) <> 0 Then Return ms.ToArray
        Loop
    End Function

    Private Sub Send(data As Byte())
        Dim pos = 0, id As Byte = 1
        Do
            Dim n = Math.Min(PacketSize - 8, data.Length - pos), last = pos + n >= data.Length
            Dim h As Byte() = {4, CByte(If(last, 1, 0)), CByte((n + 8) >> 8), CByte((n + 8) And 255), 0, 51, id, 0}
            Stream.Write(h, 0, 8)
            Stream.Write(data, pos, n)
            pos += n : id = CByte((id + 1) And 255)
        Loop Until pos >= data.Length
    End Sub

    ''' <summary>
    ''' Encryption is answered as not supported, so a client that insists on encryption cannot
    ''' connect here, whereas SQL Server can offer TLS.
    ''' </summary>
    Private Shared Function PreLoginReply() As Byte()
        ' VERSION 15.0.2000, ENCRYPTION = NOT_SUP, INSTOPT = 0, THREADID, MARS = off, terminator
        Dim opts As Byte()() = {New Byte() {15, 0, 7, &HD0, 0, 0}, New Byte() {2}, New Byte() {0}, New Byte() {0, 0, 0, 0}, New Byte() {0}}
        Dim ms As New MemoryStream, off = opts.Length * 5 + 1
        For i = 0 To opts.Length - 1
            ms.Write({CByte(i), CByte(off >> 8), CByte(off And 255), 0, CByte(opts(i).Length)}, 0, 5)
            off += opts(i).Length
        Next
        ms.WriteByte(&HFF)
        For Each o In opts : ms.Write(o, 0, o.Length) : Next
        Return ms.ToArray
    End Function

    ''' <summary>
    ''' User name and password in LOGIN7 are never read, so any login succeeds, unlike SQL Server,
    ''' which checks them. Only the database name is taken, and master is used when it is empty.
    ''' </summary>
    Private Shared Function LoginReply(msg As Byte()) As Byte()
        Dim dbOff = BitConverter.ToUInt16(msg, 68), dbLen = BitConverter.ToUInt16(msg, 70)
        Dim db = If(dbLen > 0, Encoding.Unicode.GetString(msg, dbOff, dbLen * 2), "master")
        Dim w As New Tokens
        w.EnvChange(1, db, "master")
        w.EnvChangeBytes(7, Tokens.Collation)
        ' LOGINACK: interface SQL, TDS 7.4, program name and version
        Dim ack As New Tokens
        ack.B(1) : ack.Bytes({&H74, 0, 0, 4}) : ack.BVarChar("Microsoft SQL Server") : ack.Bytes({15, 0, 7, &HD0})
        w.B(&HAD) : w.U16(ack.Length) : w.Bytes(ack.ToArray)
        w.EnvChange(4, PacketSize.ToString, PacketSize.ToString)
        w.Done(&HFD, 0, 0, 0)
        Return w.ToArray
    End Function

    Private Shared Function SkipHeaders(msg As Byte()) As Integer
        If msg.Length < 4 Then Return 0
        Dim total = BitConverter.ToInt32(msg, 0)
        Return If(total >= 4 AndAlso total <= msg.Length AndAlso total < 1024, total, 0)
    End Function

    ''' <summary>Runs a batch and writes its result tokens; inProc: inside an RPC (DONEINPROC).</summary>
    Private Sub Results(w As Tokens, sql As String, params As Dictionary(Of String, Object), inProc As Boolean)
        Dim err As SqlError = Nothing
        Dim res = Engine.Execute(sql, params, State, err)
        Dim doneTok As Byte = If(inProc, &HFF, &HFD)
        For i = 0 To res.Count - 1
            Dim r = res(i), more = inProc OrElse i < res.Count - 1 OrElse err IsNot Nothing
            If r.Columns IsNot Nothing Then w.ResultSet(r)
            w.Done(doneTok, If(more, 1, 0) Or If(r.Count >= 0, &H10, 0), r.Command, Math.Max(r.Count, 0))
        Next
        If err IsNot Nothing Then
            w.ErrorToken(err.Number, err.Message)
            w.Done(doneTok, &H2 Or If(inProc, 1, 0), 0, 0)
        ElseIf res.Count = 0 Then
            w.Done(doneTok, If(inProc, 1, 0), 0, 0)
        End If
    End Sub

    ''' <summary>RPC: only sp_executesql (procedure id 10 or by name).</summary>
    Private Sub Rpc(w As Tokens, msg As Byte())
        Dim p As New Reader(msg, SkipHeaders(msg))
        Dim nameLen = p.U16(), proc As String
        If nameLen = &HFFFF Then proc = If(p.U16() = 10, "sp_executesql", "?") Else proc = p.Chars(nameLen)
        p.U16() ' option flags
        Dim values As New List(Of KeyValuePair(Of String, Object)), problem As String = Nothing
        Try
            While p.Pos < msg.Length AndAlso msg(p.Pos) <> &HFF AndAlso msg(p.Pos) <> &H80
                Dim name = p.Chars(p.B())
                p.B() ' status
                values.Add(New KeyValuePair(Of String, Object)(name, p.Value()))
            End While
        Catch ex As NotSupportedException
            problem = ex.Message & " is not supported as a parameter type."
        End Try
        ' Only sp_executesql runs. Any other procedure, such as sp_help, gets error 2812 here,
        ' although SQL Server has it.
        If Not proc.Equals("sp_executesql", StringComparison.OrdinalIgnoreCase) OrElse values.Count = 0 Then problem = "Could not find stored procedure '" & proc & "'."
        If problem IsNot Nothing Then
            w.ErrorToken(2812, problem)
            w.Done(&HFE, &H2, 0, 0)
            Return
        End If
        Dim params As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)
        For i = 2 To values.Count - 1 : params(values(i).Key) = values(i).Value : Next
        Results(w, CStr(values(0).Value), params, True)
        ' The return status is always 0 and no output parameter values are ever sent back, unlike
        ' SQL Server.
        w.B(&H79) : w.I32(0) ' RETURNSTATUS
        w.Done(&HFE, 0, 0, 0)
    End Sub
End Class

''' <summary>Reads typed values (RPC parameters) from a message.</summary>
Public Class Reader
    Private ReadOnly M As Byte()
    Public Pos As Integer
    Private Shared ReadOnly Ansi As Encoding = Encoding.GetEncoding(1252)

    Public Sub New(msg As Byte(), start As Integer)
        M = msg : Pos = start
    End Sub
    Public Function B() As Byte
        Pos += 1 : Return M(Pos - 1)
    End Function
    Public Function U16() As Integer
        Pos += 2 : Return BitConverter.ToUInt16(M, Pos - 2)
    End Function
    Public Function Take(n As Integer) As Byte()
        Dim r(n - 1) As Byte
        Array.Copy(M, Pos, r, 0, n) : Pos += n
        Return r
    End Function
    Public Function Chars(n As Integer) As String
        Return Encoding.Unicode.GetString(Take(n * 2))
    End Function

    Private Shared Function Int(b As Byte(), n As Integer) As Long
        Select Case n
            Case 1 : Return b(0)
            Case 2 : Return BitConverter.ToInt16(b, 0)
            Case 4 : Return BitConverter.ToInt32(b, 0)
            Case Else : Return BitConverter.ToInt64(b, 0)
        End Select
    End Function

    Private Shared Function DateTime8(b As Byte()) As DateTime
        Return New DateTime(1900, 1, 1).AddDays(BitConverter.ToInt32(b, 0)).AddMilliseconds(Math.Round(BitConverter.ToUInt32(b, 4) / 0.3))
    End Function

    Private Shared Function Money(b As Byte()) As Decimal
        If b.Length = 4 Then Return BitConverter.ToInt32(b, 0) / 10000D
        Return ((CLng(BitConverter.ToInt32(b, 0)) << 32) Or BitConverter.ToUInt32(b, 4)) / 10000D
    End Function

    Private Function Plp() As Byte()
        Dim total = BitConverter.ToUInt64(Take(8), 0)
        If total = &HFFFFFFFFFFFFFFFFUL Then Return Nothing
        Dim ms As New MemoryStream
        Do
            Dim n = BitConverter.ToInt32(Take(4), 0)
            If n = 0 Then Exit Do
            ms.Write(Take(n), 0, n)
        Loop
        Return ms.ToArray
    End Function

    ''' <summary>TYPE_INFO and value of one parameter, as a .NET value or DBNull.</summary>
    Public Function Value() As Object
        Dim t = B(), n As Integer
        Select Case t
            Case &H1F : Return DBNull.Value
            Case &H30 : Return CLng(B())
            Case &H32 : Return B() <> 0
            Case &H34 : Return Int(Take(2), 2)
            Case &H38 : Return Int(Take(4), 4)
            Case &H7F : Return Int(Take(8), 8)
            Case &H3B : Return CDbl(BitConverter.ToSingle(Take(4), 0))
            Case &H3E : Return BitConverter.ToDouble(Take(8), 0)
            Case &H3D : Return DateTime8(Take(8))
            Case &H3A : Dim x = Take(4) : Return New DateTime(1900, 1, 1).AddDays(BitConverter.ToUInt16(x, 0)).AddMinutes(BitConverter.ToUInt16(x, 2))
            Case &H3C : Return Money(Take(8))
            Case &H7A : Return Money(Take(4))
            Case &H26, &H68, &H6D, &H6F, &H6E, &H24
                B() : n = B()
                If n = 0 Then Return DBNull.Value
                Dim x = Take(n)
                Select Case t
                    Case &H26 : Return Int(x, n)
                    Case &H68 : Return x(0) <> 0
                    Case &H6D : Return If(n = 4, CDbl(BitConverter.ToSingle(x, 0)), BitConverter.ToDouble(x, 0))
                    Case &H6F : Return If(n = 8, DateTime8(x), New DateTime(1900, 1, 1).AddDays(BitConverter.ToUInt16(x, 0)).AddMinutes(BitConverter.ToUInt16(x, 2)))
                    Case &H6E : Return Money(x)
                    Case Else : Return New Guid(x)
                End Select
            Case &H6A, &H6C
                B() : B() : Dim scale = B() : n = B()
                If n = 0 Then Return DBNull.Value
                Dim x = Take(n), mag(11) As Byte
                Array.Copy(x, 1, mag, 0, Math.Min(12, n - 1))
                Return New Decimal(BitConverter.ToInt32(mag, 0), BitConverter.ToInt32(mag, 4), BitConverter.ToInt32(mag, 8), x(0) = 0, scale)
            Case &H28
                n = B()
                If n = 0 Then Return DBNull.Value
                Return New DateTime(1, 1, 1).AddDays(Date3(Take(3)))
            Case &H29, &H2A, &H2B
                Dim scale = B() : n = B()
                If n = 0 Then Return DBNull.Value
                Dim x = Take(n), tl = If(scale <= 2, 3, If(scale <= 4, 4, 5)), tb(7) As Byte
                Array.Copy(x, 0, tb, 0, tl)
                Dim time = TimeSpan.FromTicks(BitConverter.ToInt64(tb, 0) * CLng(10 ^ (7 - scale)))
                If t = &H29 Then Return time
                Return New DateTime(1, 1, 1).AddDays(Date3(x.Skip(tl).Take(3).ToArray)).Add(time)
            Case &HA5, &HAD, &HA7, &HAF, &HE7, &HEF
                Dim max = U16()
                If t = &HA7 OrElse t = &HAF OrElse t = &HE7 OrElse t = &HEF Then Take(5)
                Dim x As Byte()
                If max = &HFFFF Then
                    x = Plp()
                Else
                    n = U16() : x = If(n = &HFFFF, Nothing, Take(n))
                End If
                If x Is Nothing Then Return DBNull.Value
                If t = &HE7 OrElse t = &HEF Then Return Encoding.Unicode.GetString(x)
                If t = &HA7 OrElse t = &HAF Then Return Ansi.GetString(x)
                Return x
            Case &H22, &H23, &H63
                Take(4)
                If t <> &H22 Then Take(5)
                Dim len = BitConverter.ToInt32(Take(4), 0)
                If len = -1 Then Return DBNull.Value
                Dim x = Take(len)
                If t = &H63 Then Return Encoding.Unicode.GetString(x)
                If t = &H23 Then Return Ansi.GetString(x)
                Return x
            Case Else
                Throw New NotSupportedException("TDS type 0x" & t.ToString("X2"))
        End Select
    End Function

    Private Shared Function Date3(b As Byte()) As Integer
        Return b(0) Or (CInt(b(1)) << 8) Or (CInt(b(2)) << 16)
    End Function
End Class

''' <summary>Writes TDS tokens.</summary>
Public Class Tokens
    Private ReadOnly Ms As New MemoryStream
    Public Shared ReadOnly Collation As Byte() = {&H9, &H4, &HD0, &H0, &H34} ' Latin1_General CI_AS, code page 1252

    Public ReadOnly Property Length As Integer
        Get
            Return CInt(Ms.Length)
        End Get
    End Property
    Public Function ToArray() As Byte()
        Return Ms.ToArray
    End Function
    Public Sub B(v As Integer)
        Ms.WriteByte(CByte(v))
    End Sub
    Public Sub Bytes(v As Byte())
        Ms.Write(v, 0, v.Length)
    End Sub
    Public Sub U16(v As Integer)
        Bytes(BitConverter.GetBytes(CUShort(v)))
    End Sub
    Public Sub I32(v As Integer)
        Bytes(BitConverter.GetBytes(v))
    End Sub
    Public Sub BVarChar(s As String)
        B(s.Length) : Bytes(Encoding.Unicode.GetBytes(s))
    End Sub
    Public Sub UsVarChar(s As String)
        U16(s.Length) : Bytes(Encoding.Unicode.GetBytes(s))
    End Sub

    Public Sub EnvChange(type As Integer, newValue As String, oldValue As String)
        B(&HE3) : U16(3 + 2 * (newValue.Length + oldValue.Length))
        B(type) : BVarChar(newValue) : BVarChar(oldValue)
    End Sub
    Public Sub EnvChangeBytes(type As Integer, newValue As Byte())
        B(&HE3) : U16(3 + newValue.Length)
        B(type) : B(newValue.Length) : Bytes(newValue) : B(0)
    End Sub

    Public Sub Done(token As Integer, status As Integer, cmd As Integer, count As Long)
        B(token) : U16(status) : U16(cmd) : Bytes(BitConverter.GetBytes(count))
    End Sub

    Public Sub ErrorToken(number As Integer, message As String)
        Const server = "127.0.0.1"
        B(&HAA) : U16(4 + 1 + 1 + 2 + 2 * message.Length + 1 + 2 * server.Length + 1 + 4)
        I32(number) : B(1) : B(16) : UsVarChar(message) : BVarChar(server) : B(0) : I32(1)
    End Sub

    ''' <summary>COLMETADATA, in browse mode TABNAME and COLINFO (base table, key columns), then the rows.</summary>
    Public Sub ResultSet(r As StatementResult)
        B(&H81) : U16(r.Columns.Count)
        For Each c In r.Columns
            I32(0)
            U16(If(c.Nullable, 1, 0) Or If(c.BaseTable <> "" AndAlso Not c.Identity, &H8, 0) Or If(c.Identity, &H10, 0))
            Dim fixedType = Not c.Nullable AndAlso c.Type <> ColType.NVarChar AndAlso c.Type <> ColType.VarBinary
            If fixedType Then ' NOT NULL columns come with the fixed-length types, as SQL Server sends them
                B(Choose(c.Type + 1, &H38, &H7F, &H3E, &H32, &H3D))
            Else
                Select Case c.Type
                Case ColType.Int : B(&H26) : B(4)
                Case ColType.BigInt : B(&H26) : B(8)
                Case ColType.Float : B(&H6D) : B(8)
                Case ColType.Bit : B(&H68) : B(1)
                Case ColType.DateTime : B(&H6F) : B(8)
                Case ColType.NVarChar : B(&HE7) : U16(&HFFFF) : Bytes(Collation)
                Case ColType.VarBinary : B(&HA5) : U16(&HFFFF)
                End Select
            End If
            BVarChar(c.Name)
        Next
        If r.Browse Then
            Dim tables = r.Columns.Where(Function(c) c.BaseTable <> "").Select(Function(c) c.BaseTable).Distinct(StringComparer.OrdinalIgnoreCase).ToList
            Dim t As New Tokens
            For Each tb In tables : t.B(1) : t.UsVarChar(tb) : Next
            B(&HA4) : U16(t.Length) : Bytes(t.ToArray)
            t = New Tokens
            For i = 0 To r.Columns.Count - 1
                Dim c = r.Columns(i)
                Dim tn = tables.FindIndex(Function(x) String.Equals(x, c.BaseTable, StringComparison.OrdinalIgnoreCase)) + 1
                Dim diff = tn > 0 AndAlso c.BaseColumn <> "" AndAlso c.BaseColumn <> c.Name
                t.B(i + 1) : t.B(tn) : t.B(If(tn = 0, &H4, 0) Or If(c.IsKey, &H8, 0) Or If(diff, &H20, 0))
                If diff Then t.BVarChar(c.BaseColumn)
            Next
            B(&HA5) : U16(t.Length) : Bytes(t.ToArray)
        End If
        For Each row In r.Rows
            B(&HD1)
            For i = 0 To r.Columns.Count - 1 : Value(r.Columns(i), row(i)) : Next
        Next
    End Sub

    Private Sub Plp(data As Byte())
        If data Is Nothing Then Bytes(BitConverter.GetBytes(&HFFFFFFFFFFFFFFFFUL)) : Return
        Bytes(BitConverter.GetBytes(CULng(data.Length)))
        If data.Length > 0 Then I32(data.Length) : Bytes(data)
        I32(0)
    End Sub

    Private Sub Value(c As ColumnInfo, v As Object)
        Dim ci = Globalization.CultureInfo.InvariantCulture, t = c.Type, n = c.Nullable
        Try
            If v IsNot Nothing AndAlso Not IsDBNull(v) Then
                Select Case t
                    Case ColType.Int : Dim x = Convert.ToInt32(v, ci) : If n Then B(4)
                        I32(x)
                    Case ColType.BigInt : Dim x = Convert.ToInt64(v, ci) : If n Then B(8)
                        Bytes(BitConverter.GetBytes(x))
                    Case ColType.Float : Dim x = Convert.ToDouble(v, ci) : If n Then B(8)
                        Bytes(BitConverter.GetBytes(x))
                    Case ColType.Bit : Dim x = If(TypeOf v Is String, CStr(v) <> "0" AndAlso CStr(v) <> "", Convert.ToDouble(v, ci) <> 0) : If n Then B(1)
                        B(If(x, 1, 0))
                    Case ColType.DateTime
                        Dim d = If(TypeOf v Is DateTime, CDate(v), DateTime.Parse(CStr(v), ci))
                        Dim ticks = Math.Min(CLng(Math.Round(d.TimeOfDay.TotalMilliseconds * 0.3)), 25919999L)
                        If n Then B(8)
                        I32(CInt((d.Date - New DateTime(1900, 1, 1)).TotalDays)) : I32(CInt(ticks))
                    Case ColType.NVarChar
                        Plp(Encoding.Unicode.GetBytes(If(TypeOf v Is Byte(), Encoding.UTF8.GetString(CType(v, Byte())), Convert.ToString(v, ci))))
                    Case ColType.VarBinary
                        Plp(If(TypeOf v Is Byte(), CType(v, Byte()), Encoding.UTF8.GetBytes(Convert.ToString(v, ci))))
                End Select
                Return
            End If
        Catch ex As FormatException
        Catch ex As InvalidCastException
        Catch ex As OverflowException
        End Try
        ' A value that cannot be converted to the column type is sent as NULL, or as zero bytes in
        ' a NOT NULL column, where SQL Server would raise a conversion error instead.
        If t = ColType.NVarChar OrElse t = ColType.VarBinary Then Plp(Nothing) Else If n Then B(0) Else Bytes(New Byte(Choose(t + 1, 3, 7, 7, 0, 7)) {}) ' NOT NULL: zero
    End Sub
End Class
