' Stand-in for Microsoft SQL Server: listens on 127.0.0.1 and speaks the TDS 7.4 that Mono's System.Data.SqlClient
' sends (PRELOGIN, LOGIN7, SQL batches, RPC sp_executesql, attention); the SQL itself goes to SQLite (Database.vb).
Imports System.Net
Imports System.Net.Sockets
Imports System.Threading

Public Module Program
    ''' <summary>SqlServer.exe port database-file [script.sql]: the script runs (split on GO lines) when the database file is new.</summary>
    Public Sub Main(ByVal args() As String)
        If args.Length < 2 Then
            Console.Error.WriteLine("usage: SqlServer.exe port database-file [script.sql]")
            Environment.Exit(2)
        End If
        Start(CInt(args(0)), args(1), If(args.Length > 2, args(2), Nothing))
        Thread.Sleep(Timeout.Infinite)
    End Sub

    ''' <summary>Opens the database, listens on 127.0.0.1:port (0 = a free port) in the background and returns the port.</summary>
    Public Function Start(ByVal port As Integer, ByVal dbFile As String, ByVal script As String) As Integer
        Dim db As New Database(dbFile, script)
        Dim listener As New TcpListener(IPAddress.Loopback, port)
        listener.Start()
        Dim accept As New Thread(Sub()
                                     Do
                                         Dim session As New TdsSession(listener.AcceptTcpClient(), db)
                                         Dim t As New Thread(AddressOf session.Run) With {.IsBackground = True}
                                         t.Start()
                                     Loop
                                 End Sub) With {.IsBackground = True}
        accept.Start()
        port = CType(listener.LocalEndpoint, IPEndPoint).Port
        Console.WriteLine("SqlServer stand-in listening on 127.0.0.1:" & port)
        Return port
    End Function
End Module

''' <summary>One client connection: reads request messages and answers each with a token stream.</summary>
Friend Class TdsSession
    Private ReadOnly client As TcpClient, stream As NetworkStream, db As Database
    Private ReadOnly opts As New SessionOptions
    Private packetSize As Integer = 4096
    Private buf As MemoryStream, w As BinaryWriter
    Private Shared ReadOnly Collation As Byte() = {&H1, &H4, &HD0, &H0, &H0} ' Arabic_CI_AS (code page 1256)

    Sub New(ByVal client As TcpClient, ByVal db As Database)
        Me.client = client : Me.db = db : stream = client.GetStream()
    End Sub

    Sub Run()
        Try
            Do
                Dim type As Byte, msg As Byte() = ReadMessage(type)
                If msg Is Nothing Then Exit Do
                buf = New MemoryStream : w = New BinaryWriter(buf, Encoding.Unicode)
                Dim newSize As Integer = 0
                Try
                    Select Case type
                        Case 18 : PreLogin()
                        Case 16 : newSize = Login(msg)
                        Case 1 : WriteResults(db.Execute(Encoding.Unicode.GetString(msg, HeadersLength(msg), msg.Length - HeadersLength(msg)), Nothing, opts), False)
                        Case 3 : Rpc(msg)
                        Case 6 : Done(&HFD, &H20, 0, 0)
                        Case Else : Done(&HFD, 0, 0, 0)
                    End Select
                Catch ex As Exception
                    Console.Error.WriteLine("request failed: " & ex.ToString())
                    buf = New MemoryStream : w = New BinaryWriter(buf, Encoding.Unicode)
                    ErrorToken(ex.Message) : Done(&HFD, 2, 0, 0)
                End Try
                Send()
                If newSize > 0 Then packetSize = newSize
            Loop
        Catch ex As IOException
        Catch ex As ObjectDisposedException
        Finally
            client.Close()
        End Try
    End Sub

    ' ---- packets ----
    Private Function ReadMessage(ByRef type As Byte) As Byte()
        Dim data As New MemoryStream, head(7) As Byte
        Do
            If Not ReadFull(head, 8) Then Return Nothing
            type = head(0)
            If (head(1) And &H8) <> 0 Then opts.Reset()
            Dim body((head(2) * 256 + head(3)) - 9) As Byte
            If Not ReadFull(body, body.Length) Then Return Nothing
            data.Write(body, 0, body.Length)
            If (head(1) And 1) <> 0 Then Return data.ToArray()
        Loop
    End Function

    Private Function ReadFull(ByVal b As Byte(), ByVal n As Integer) As Boolean
        Dim got As Integer = 0
        While got < n
            Dim k As Integer = stream.Read(b, got, n - got)
            If k <= 0 Then Return False
            got += k
        End While
        Return True
    End Function

    Private Sub Send()
        Dim data As Byte() = buf.ToArray(), pos As Integer = 0, id As Integer = 1
        Do
            Dim n As Integer = Math.Min(packetSize - 8, data.Length - pos)
            Dim p(n + 7) As Byte
            p(0) = 4 : p(1) = CByte(If(pos + n >= data.Length, 1, 0))
            p(2) = CByte((n + 8) >> 8) : p(3) = CByte((n + 8) And 255) : p(5) = 51 : p(6) = CByte(id And 255)
            Array.Copy(data, pos, p, 8, n)
            stream.Write(p, 0, p.Length)
            pos += n : id += 1
        Loop While pos < data.Length
    End Sub

    Private Shared Function HeadersLength(ByVal msg As Byte()) As Integer
        Return If(msg.Length >= 4, BitConverter.ToInt32(msg, 0), 0)
    End Function

    ' ---- log-in ----
    Private Sub PreLogin()
        Dim opt As Byte()() = {New Byte() {15, 0, 7, &HD0, 0, 0}, New Byte() {2}, New Byte() {0}, New Byte() {0, 0, 0, 0}, New Byte() {0}}
        Dim offset As Integer = opt.Length * 5 + 1
        For i As Integer = 0 To opt.Length - 1
            w.Write(CByte(i)) : w.Write(CByte(offset >> 8)) : w.Write(CByte(offset And 255)) : w.Write(CByte(0)) : w.Write(CByte(opt(i).Length))
            offset += opt(i).Length
        Next
        w.Write(CByte(&HFF))
        For Each o As Byte() In opt : w.Write(o) : Next
    End Sub

    Private Function Login(ByVal msg As Byte()) As Integer
        Dim size As Integer = BitConverter.ToInt32(msg, 8)
        If size < 512 OrElse size > 32767 Then size = 8000
        Dim dbName As String = Encoding.Unicode.GetString(msg, BitConverter.ToUInt16(msg, 68), BitConverter.ToUInt16(msg, 70) * 2)
        EnvChange(1, dbName, "master")
        w.Write(CByte(&HE3)) : w.Write(CShort(8)) : w.Write(CByte(7)) : w.Write(CByte(5)) : w.Write(Collation) : w.Write(CByte(0))
        EnvChange(2, "us_english", "")
        Dim ack As New MemoryStream, a As New BinaryWriter(ack, Encoding.Unicode)
        a.Write(CByte(1)) : a.Write(New Byte() {&H74, 0, 0, 4}) : BVarChar(a, "Microsoft SQL Server") : a.Write(New Byte() {15, 0, 7, &HD0})
        w.Write(CByte(&HAD)) : w.Write(CShort(ack.Length)) : w.Write(ack.ToArray())
        EnvChange(4, size.ToString(), "4096")
        Done(&HFD, 0, 0, 0)
        Return size
    End Function

    Private Sub EnvChange(ByVal type As Byte, ByVal newValue As String, ByVal oldValue As String)
        w.Write(CByte(&HE3)) : w.Write(CShort(3 + 2 * (newValue.Length + oldValue.Length))) : w.Write(type)
        BVarChar(w, newValue) : BVarChar(w, oldValue)
    End Sub

    Private Shared Sub BVarChar(ByVal o As BinaryWriter, ByVal s As String)
        o.Write(CByte(s.Length)) : o.Write(Encoding.Unicode.GetBytes(s))
    End Sub

    ' ---- RPC: sp_executesql with its named parameters ----
    Private Sub Rpc(ByVal msg As Byte())
        Dim r As New TdsReader(msg, HeadersLength(msg))
        While r.Pos < msg.Length
            Dim nameLen As Integer = r.U16(), proc As String
            proc = If(nameLen = &HFFFF, "#" & r.U16(), r.Str(nameLen))
            r.U16()
            Dim values As New List(Of Object), names As New List(Of String)
            While r.Pos < msg.Length AndAlso msg(r.Pos) <> &H80 AndAlso msg(r.Pos) <> &HFF
                names.Add(r.Str(r.Byte1()).ToLowerInvariant())
                r.Byte1()
                values.Add(r.Value())
            End While
            If r.Pos < msg.Length Then r.Byte1()
            If (proc = "#10" OrElse proc.ToLowerInvariant().EndsWith("sp_executesql")) AndAlso values.Count > 0 Then
                Dim prm As New Dictionary(Of String, Object)
                For i As Integer = 2 To values.Count - 1
                    prm(names(i)) = values(i)
                Next
                ' SET inside sp_executesql lasts until the call ends, as in SQL Server
                Dim scoped As New SessionOptions With {.FmtOnly = opts.FmtOnly, .Browse = opts.Browse, .NoCount = opts.NoCount}
                WriteResults(db.Execute(CStr(values(0)), prm, scoped), True)
            Else
                WriteResults(New List(Of StmtResult) From {New StmtResult With {.ErrorText = "Could not find stored procedure '" & proc & "'."}}, True)
            End If
            w.Write(CByte(&H79)) : w.Write(0)
            Done(&HFE, If(r.Pos < msg.Length, 1, 0), &HE0, 0)
        End While
    End Sub

    ' ---- answers ----
    Private Sub WriteResults(ByVal results As List(Of StmtResult), ByVal inProc As Boolean)
        Dim token As Byte = CByte(If(inProc, &HFF, &HFD))
        For i As Integer = 0 To results.Count - 1
            Dim res As StmtResult = results(i)
            Dim more As Integer = If(inProc OrElse i < results.Count - 1, 1, 0)
            If res.ErrorText IsNot Nothing Then
                ErrorToken(res.ErrorText)
                Done(token, more Or 2, 0, 0)
                Continue For
            End If
            If res.Columns IsNot Nothing Then
                ColMetaData(res.Columns)
                If res.Browse Then BrowseInfo(res.Columns)
                If Not res.FmtOnly Then
                    For Each row As Object() In res.Rows
                        w.Write(CByte(&HD1))
                        For c As Integer = 0 To res.Columns.Count - 1
                            WriteValue(res.Columns(c), row(c))
                        Next
                    Next
                End If
            End If
            Done(token, more Or If(res.Count >= 0 AndAlso Not opts.NoCount, &H10, 0), res.Cmd, Math.Max(res.Count, 0))
        Next
        If results.Count = 0 AndAlso Not inProc Then Done(&HFD, 0, 0, 0)
    End Sub

    Private Sub Done(ByVal token As Integer, ByVal status As Integer, ByVal cmd As Integer, ByVal count As Long)
        w.Write(CByte(token)) : w.Write(CShort(status)) : w.Write(CShort(cmd)) : w.Write(count)
    End Sub

    Private Sub ErrorToken(ByVal text As String)
        Dim t As New MemoryStream, e As New BinaryWriter(t, Encoding.Unicode)
        e.Write(50000) : e.Write(CByte(1)) : e.Write(CByte(16))
        e.Write(CShort(text.Length)) : e.Write(Encoding.Unicode.GetBytes(text))
        BVarChar(e, "welnerex") : BVarChar(e, "") : e.Write(1)
        w.Write(CByte(&HAA)) : w.Write(CShort(t.Length)) : w.Write(t.ToArray())
    End Sub

    Private Sub ColMetaData(ByVal cols As List(Of ColInfo))
        w.Write(CByte(&H81)) : w.Write(CShort(cols.Count))
        For Each c As ColInfo In cols
            Dim t As TsqlType = c.Type
            w.Write(0)
            w.Write(CByte(If(c.Nullable, 1, 0) Or If(t.Identity, &H10, 8))) : w.Write(CByte(0))
            Select Case t.Kind
                Case "bit" : w.Write(CByte(&H68)) : w.Write(CByte(1))
                Case "int" : w.Write(CByte(&H26)) : w.Write(CByte(4))
                Case "bigint" : w.Write(CByte(&H26)) : w.Write(CByte(8))
                Case "dec" : w.Write(CByte(&H6A)) : w.Write(CByte(17)) : w.Write(CByte(t.Prec)) : w.Write(CByte(t.Scale))
                Case "float" : w.Write(CByte(&H6D)) : w.Write(CByte(8))
                Case "real" : w.Write(CByte(&H6D)) : w.Write(CByte(4))
                Case "date" : w.Write(CByte(&H28))
                Case "time" : w.Write(CByte(&H29)) : w.Write(CByte(7))
                Case "datetime" : w.Write(CByte(&H6F)) : w.Write(CByte(8))
                Case "bin" : w.Write(CByte(&HA5)) : w.Write(CShort(If(t.Size > 0 AndAlso t.Size <= 8000, t.Size, -1)))
                Case Else : w.Write(CByte(&HE7)) : w.Write(CShort(If(t.Size > 0 AndAlso t.Size <= 4000, t.Size * 2, -1))) : w.Write(Collation)
            End Select
            BVarChar(w, c.Name)
        Next
    End Sub

    ''' <summary>TABNAME and COLINFO (SET NO_BROWSETABLE ON): base table, base column and key flags for SqlCommandBuilder.</summary>
    Private Sub BrowseInfo(ByVal cols As List(Of ColInfo))
        Dim tables As New List(Of String)
        For Each c As ColInfo In cols
            If c.BaseTable IsNot Nothing AndAlso Not tables.Contains(c.BaseTable) Then tables.Add(c.BaseTable)
        Next
        Dim t As New MemoryStream, o As New BinaryWriter(t, Encoding.Unicode)
        For Each name As String In tables
            o.Write(CByte(1)) : o.Write(CShort(name.Length)) : o.Write(Encoding.Unicode.GetBytes(name))
        Next
        w.Write(CByte(&HA4)) : w.Write(CShort(t.Length)) : w.Write(t.ToArray())
        t = New MemoryStream : o = New BinaryWriter(t, Encoding.Unicode)
        For i As Integer = 0 To cols.Count - 1
            Dim c As ColInfo = cols(i), different As Boolean = c.BaseColumn IsNot Nothing AndAlso c.BaseColumn <> c.Name
            o.Write(CByte(i + 1)) : o.Write(CByte(tables.IndexOf(c.BaseTable) + 1))
            o.Write(CByte(If(c.BaseTable Is Nothing, 4, 0) Or If(c.IsKey, 8, 0) Or If(different, &H20, 0)))
            If different Then BVarChar(o, c.BaseColumn)
        Next
        w.Write(CByte(&HA5)) : w.Write(CShort(t.Length)) : w.Write(t.ToArray())
    End Sub

    ''' <summary>A value in a ROW; a column sent as NOT NULL takes the fixed-length form of int, bit, float and datetime (no length byte).</summary>
    Private Sub WriteValue(ByVal c As ColInfo, ByVal v As Object)
        Dim t As TsqlType = c.Type, n As Integer = If(c.Nullable, 1, 0)
        Dim plp As Boolean = (t.Kind = "text" AndAlso Not (t.Size > 0 AndAlso t.Size <= 4000)) OrElse (t.Kind = "bin" AndAlso Not (t.Size > 0 AndAlso t.Size <= 8000))
        If v Is Nothing Then
            Select Case t.Kind
                Case "text", "bin" : If plp Then w.Write(-1L) Else w.Write(CShort(-1))
                Case Else : w.Write(CByte(0))
            End Select
            Return
        End If
        Select Case t.Kind
            Case "bit" : w.Write(If(n = 1, New Byte() {1}, New Byte() {})) : w.Write(CByte(If(CBool(v), 1, 0)))
            Case "int" : w.Write(If(n = 1, New Byte() {4}, New Byte() {})) : w.Write(CInt(v))
            Case "bigint" : w.Write(If(n = 1, New Byte() {8}, New Byte() {})) : w.Write(CLng(v))
            Case "float" : w.Write(If(n = 1, New Byte() {8}, New Byte() {})) : w.Write(CDbl(v))
            Case "real" : w.Write(If(n = 1, New Byte() {4}, New Byte() {})) : w.Write(CSng(v))
            Case "dec"
                Dim d As Decimal = Math.Round(CDec(v), t.Scale, MidpointRounding.AwayFromZero)
                Dim bits As Integer() = Decimal.GetBits(Decimal.Truncate(Math.Abs(d) * CDec(Math.Pow(10, t.Scale))))
                w.Write(CByte(17)) : w.Write(CByte(If(d < 0, 0, 1))) : w.Write(bits(0)) : w.Write(bits(1)) : w.Write(bits(2)) : w.Write(0)
            Case "date" : w.Write(CByte(3)) : Write3(CDate(v).Subtract(New Date(1, 1, 1)).Days)
            Case "time"
                Dim ticks As Long = CType(v, TimeSpan).Ticks
                w.Write(CByte(5)) : w.Write(CUInt(ticks And &HFFFFFFFFL)) : w.Write(CByte((ticks >> 32) And 255))
            Case "datetime"
                Dim d As Date = CDate(v)
                w.Write(If(n = 1, New Byte() {8}, New Byte() {})) : w.Write(d.Date.Subtract(New Date(1900, 1, 1)).Days) : w.Write(CInt(d.TimeOfDay.TotalMilliseconds * 0.3))
            Case "bin", "text"
                Dim b As Byte() = If(t.Kind = "bin", CType(v, Byte()), Encoding.Unicode.GetBytes(CStr(v)))
                If plp Then
                    w.Write(CLng(b.Length))
                    If b.Length > 0 Then w.Write(b.Length) : w.Write(b)
                    w.Write(0)
                Else
                    w.Write(CShort(b.Length)) : w.Write(b)
                End If
        End Select
    End Sub

    Private Sub Write3(ByVal n As Integer)
        w.Write(CByte(n And 255)) : w.Write(CByte((n >> 8) And 255)) : w.Write(CByte((n >> 16) And 255))
    End Sub
End Class

''' <summary>Reads RPC parameters: name, TYPE_INFO and value, as Mono's SqlClient writes them.</summary>
Friend Class TdsReader
    Private ReadOnly b As Byte()
    Public Pos As Integer

    Sub New(ByVal data As Byte(), ByVal start As Integer)
        b = data : Pos = start
    End Sub

    Function Byte1() As Integer
        Pos += 1 : Return b(Pos - 1)
    End Function

    Function U16() As Integer
        Pos += 2 : Return BitConverter.ToUInt16(b, Pos - 2)
    End Function

    Function Bytes(ByVal n As Integer) As Byte()
        Dim r(n - 1) As Byte
        Array.Copy(b, Pos, r, 0, n) : Pos += n
        Return r
    End Function

    Function Str(ByVal chars As Integer) As String
        Pos += chars * 2 : Return Encoding.Unicode.GetString(b, Pos - chars * 2, chars * 2)
    End Function

    Private Function Int(ByVal n As Integer) As Long
        Dim v As Long = 0
        For i As Integer = n - 1 To 0 Step -1
            v = (v << 8) Or b(Pos + i)
        Next
        Pos += n
        Return v
    End Function

    Private Function Plp() As Byte()
        If BitConverter.ToInt64(b, Pos) = -1 Then Pos += 8 : Return Nothing
        Pos += 8
        Dim m As New MemoryStream
        Do
            Dim n As Integer = BitConverter.ToInt32(b, Pos) : Pos += 4
            If n = 0 Then Return m.ToArray()
            m.Write(b, Pos, n) : Pos += n
        Loop
    End Function

    ''' <summary>Reads TYPE_INFO and the value that follows: String, Long, Double, Decimal, Boolean, Date, TimeSpan, Byte() or Nothing.</summary>
    Function Value() As Object
        Dim type As Integer = Byte1()
        Select Case type
            Case &H30, &H34, &H38, &H7F : Return FixedInt(type)
            Case &H32 : Return Byte1() <> 0
            Case &H3B : Pos += 4 : Return CDbl(BitConverter.ToSingle(b, Pos - 4))
            Case &H3E : Pos += 8 : Return BitConverter.ToDouble(b, Pos - 8)
            Case &H3D, &H3A, &H3C, &H7A : Return Fixed(type, If(type = &H3D OrElse type = &H3C, 8, 4))
            Case &H26, &H68, &H6D, &H6E, &H6F, &H24
                Byte1()
                Dim n As Integer = Byte1()
                If n = 0 Then Return Nothing
                Select Case type
                    Case &H26 : Return FixedInt(Choose(Array.IndexOf(New Integer() {1, 2, 4, 8}, n) + 1, &H30, &H34, &H38, &H7F))
                    Case &H68 : Return Byte1() <> 0
                    Case &H6D : Pos += n : Return If(n = 4, CDbl(BitConverter.ToSingle(b, Pos - 4)), BitConverter.ToDouble(b, Pos - 8))
                    Case &H24 : Return New Guid(Bytes(16)).ToString()
                    Case &H6E : Return Fixed(&H3C, n)
                    Case Else : Return Fixed(&H3D, n)
                End Select
            Case &H6A, &H6C
                Byte1() : Byte1()
                Dim scale As Integer = Byte1(), n As Integer = Byte1()
                If n = 0 Then Return Nothing
                Dim positive As Boolean = Byte1() = 1, m As Byte() = Bytes(n - 1)
                Dim d As Decimal = 0
                For i As Integer = m.Length - 1 To 0 Step -1
                    d = d * 256 + m(i)
                Next
                d = d / CDec(Math.Pow(10, scale))
                Return If(positive, d, -d)
            Case &H28
                If Byte1() = 0 Then Return Nothing
                Return New Date(1, 1, 1).AddDays(Int(3))
            Case &H29, &H2A, &H2B
                Dim scale As Integer = Byte1(), n As Integer = Byte1()
                If n = 0 Then Return Nothing
                Dim tlen As Integer = If(scale <= 2, 3, If(scale <= 4, 4, 5))
                Dim time As New TimeSpan(Int(tlen) * CLng(Math.Pow(10, 7 - scale)))
                If type = &H29 Then Return time
                Dim d As Date = New Date(1, 1, 1).AddDays(Int(3)).Add(time)
                If type = &H2B Then Pos += 2
                Return d
            Case &HE7, &HA7, &HAF, &HEF, &HA5, &HAD
                Dim max As Integer = U16()
                Dim coll As Byte() = If(type = &HA5 OrElse type = &HAD, Nothing, Bytes(5))
                Dim data As Byte()
                If max = &HFFFF Then
                    data = Plp()
                Else
                    Dim n As Integer = U16()
                    data = If(n = &HFFFF, Nothing, Bytes(n))
                End If
                Return Decode(type, data, coll)
            Case &H63, &H23, &H22
                Pos += 4
                Dim coll As Byte() = If(type = &H22, Nothing, Bytes(5))
                Dim n As Long = Int(4)
                Return Decode(type, If(n = &HFFFFFFFFL, Nothing, Bytes(CInt(n))), coll)
            Case &HF1
                Byte1()
                Return Decode(&HE7, Plp(), Nothing)
        End Select
        Throw New NotSupportedException("parameter type 0x" & type.ToString("X2"))
    End Function

    Private Function FixedInt(ByVal type As Integer) As Object
        Select Case type
            Case &H30 : Return CLng(Byte1())
            Case &H34 : Pos += 2 : Return CLng(BitConverter.ToInt16(b, Pos - 2))
            Case &H38 : Pos += 4 : Return CLng(BitConverter.ToInt32(b, Pos - 4))
            Case Else : Pos += 8 : Return BitConverter.ToInt64(b, Pos - 8)
        End Select
    End Function

    Private Function Fixed(ByVal type As Integer, ByVal n As Integer) As Object
        If type = &H3C OrElse type = &H7A Then
            Dim v As Long = If(n = 8, (CLng(BitConverter.ToInt32(b, Pos)) << 32) Or BitConverter.ToUInt32(b, Pos + 4), BitConverter.ToInt32(b, Pos))
            Pos += n
            Return CDec(v) / 10000D
        End If
        If n = 4 Then
            Dim days As Integer = BitConverter.ToUInt16(b, Pos), mins As Integer = BitConverter.ToUInt16(b, Pos + 2)
            Pos += 4
            Return New Date(1900, 1, 1).AddDays(days).AddMinutes(mins)
        End If
        Dim d As Integer = BitConverter.ToInt32(b, Pos), t As Long = BitConverter.ToUInt32(b, Pos + 4)
        Pos += 8
        Return New Date(1900, 1, 1).AddDays(d).AddMilliseconds(Math.Round(t / 0.3))
    End Function

    Private Shared Function Decode(ByVal type As Integer, ByVal data As Byte(), ByVal coll As Byte()) As Object
        If data Is Nothing Then Return Nothing
        Select Case type
            Case &HA5, &HAD, &H22 : Return data
            Case &HE7, &HEF, &H63 : Return Encoding.Unicode.GetString(data)
        End Select
        Dim lcid As Integer = (coll(0) Or (CInt(coll(1)) << 8) Or (CInt(coll(2) And 15) << 16))
        Dim cp As Integer = 1252
        Try
            cp = New CultureInfo(lcid).TextInfo.ANSICodePage
        Catch ex As ArgumentException
        End Try
        Return Encoding.GetEncoding(cp).GetString(data)
    End Function
End Class
