' Stand-in for the SMS gateway that sendsms posts to: an HTTP server on 127.0.0.1 answering balance.php and
' msgSend.php with the reply codes that sendsms.GetBalance and sendsms.ShowResult read; accepted messages are kept.
Imports System.Net
Imports System.Net.Sockets
Imports System.Threading

Public Module Program
    Public Class Account
        Public Password, Sender As String, Balance As Integer
    End Class

    Public ReadOnly Accounts As New Dictionary(Of String, Account)
    ''' <summary>Accepted messages, one line each: sender, number, text.</summary>
    Public ReadOnly Sent As New List(Of String)
    Private outFile As String

    ''' <summary>SmsGateway.exe port messages-file mobile:password:balance:sender ...</summary>
    Public Sub Main(ByVal args() As String)
        If args.Length < 3 Then
            Console.Error.WriteLine("usage: SmsGateway.exe port messages-file mobile:password:balance:sender ...")
            Environment.Exit(2)
        End If
        For i = 2 To args.Length - 1
            Dim p = args(i).Split(":"c)
            AddAccount(p(0), p(1), CInt(p(2)), p(3))
        Next
        Console.WriteLine("SmsGateway on http://127.0.0.1:" & Start(CInt(args(0)), args(1)) & "/api/")
        Thread.Sleep(Timeout.Infinite)
    End Sub

    Public Sub AddAccount(ByVal mobile As String, ByVal password As String, ByVal balance As Integer, ByVal sender As String)
        Accounts(mobile) = New Account With {.Password = password, .Balance = balance, .Sender = sender}
    End Sub

    ''' <summary>Listens on 127.0.0.1:port (0 = a free port) in the background and returns the port; messages-file may be Nothing.</summary>
    Public Function Start(ByVal port As Integer, ByVal messagesFile As String) As Integer
        outFile = messagesFile
        If port = 0 Then
            Dim probe As New TcpListener(IPAddress.Loopback, 0)
            probe.Start() : port = CType(probe.LocalEndpoint, IPEndPoint).Port : probe.Stop()
        End If
        Dim listener As New HttpListener()
        listener.Prefixes.Add("http://127.0.0.1:" & port & "/")
        listener.Start()
        Dim t As New Thread(Sub()
                                Do
                                    Dim ctx = listener.GetContext()
                                    Dim body As String
                                    Using r As New StreamReader(ctx.Request.InputStream, Encoding.ASCII)
                                        body = r.ReadToEnd()
                                    End Using
                                    Dim reply = Encoding.ASCII.GetBytes(Answer(ctx.Request.Url.AbsolutePath, body))
                                    ctx.Response.ContentType = "text/plain"
                                    ctx.Response.OutputStream.Write(reply, 0, reply.Length)
                                    ctx.Response.Close()
                                Loop
                            End Sub)
        t.IsBackground = True
        t.Start()
        Return port
    End Function

    ''' <summary>The reply text for a POST to path with a form body, as the gateway gives it.</summary>
    Public Function Answer(ByVal path As String, ByVal body As String) As String
        Dim f As New Dictionary(Of String, String)
        For Each pair In body.Split("&"c)
            Dim i = pair.IndexOf("="c)
            If i > 0 Then f(pair.Substring(0, i)) = Uri.UnescapeDataString(pair.Substring(i + 1))
        Next
        Dim acc As Account = Nothing
        Accounts.TryGetValue(Field(f, "mobile"), acc)
        Dim passOk = acc IsNot Nothing AndAlso acc.Password = Field(f, "password")
        SyncLock Accounts
            If path.EndsWith("/balance.php") Then
                If acc Is Nothing Then Return "1"
                If Not passOk Then Return "2"
                Return acc.Balance.ToString()
            End If
            If Not path.EndsWith("/msgSend.php") Then Return "-1"
            If acc Is Nothing Then Return "4"
            If Not passOk Then Return "5"
            Dim sender = Field(f, "sender")
            If sender = "" Then Return "16"
            If sender <> acc.Sender Then Return "14"
            Dim hex = Field(f, "msg")
            If hex = "" OrElse hex.Length Mod 4 <> 0 Then Return "17"
            Dim text As New StringBuilder()
            For i = 0 To hex.Length - 4 Step 4
                Dim code As Integer
                If Not Integer.TryParse(hex.Substring(i, 4), Globalization.NumberStyles.HexNumber, Nothing, code) Then Return "17"
                text.Append(ChrW(code))
            Next
            Dim numbers = Field(f, "numbers").Split(","c)
            For Each n In numbers
                If n.Length < 9 OrElse n.Length > 15 OrElse Not n.All(AddressOf Char.IsDigit) Then Return "15"
            Next
            ' One part per 70 characters, for each number.
            Dim cost = ((text.Length + 69) \ 70) * numbers.Length
            If acc.Balance <= 0 Then Return "2"
            If acc.Balance < cost Then Return "3"
            acc.Balance -= cost
            For Each n In numbers
                Dim line = sender & vbTab & n & vbTab & text.ToString()
                Sent.Add(line)
                Console.WriteLine(line)
                If outFile IsNot Nothing Then File.AppendAllText(outFile, line & vbLf, New UTF8Encoding(False))
            Next
            Return "1"
        End SyncLock
    End Function

    Private Function Field(ByVal f As Dictionary(Of String, String), ByVal name As String) As String
        Return If(f.ContainsKey(name), f(name), "")
    End Function
End Module
