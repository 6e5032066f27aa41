''' <summary>The SMS screen (main menu "الحسابات - العملاء - الموردين" → "رسائل الجوال") against the gateway stand-in, which knows the first data's store account.</summary>
Public Class SmsTests
    Implements IDisposable

    Private Shared ReadOnly Port As Integer = SmsGateway.Program.Start(0, Nothing)

    Public Sub New()
        LogInAdmin()
        SmsGateway.Program.AddAccount("966500000000", "demo", 100, "WELNEREX")
        SmsGateway.Program.Sent.Clear()
        welnerex.My.MySettings.Default.sms_gateway = "http://127.0.0.1:" & Port & "/"
        Fm.g_mainform.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        CloseAll()
    End Sub

    Private Function Open(ByRef messages As List(Of String)) As sendsms
        messages = Answer(Sub() Fm.g_mainform.رسائلالجوالToolStripMenuItem.PerformClick())
        Return Fm.sendsms
    End Function

    Private Function Send(ByVal s As sendsms, ByVal text As String, ByVal numbers As String) As List(Of String)
        s.txtMessage.Text = text
        s.txtNumbers.Text = numbers
        Return Answer(Sub() s.Button3.PerformClick())
    End Function

    <Fact>
    Public Sub OpenShowsBalanceThenATemplateIsSentToTwoNumbers()
        Exec("INSERT INTO sms_temp (temp_id, temp_desc) VALUES (@p0, @p1)", "تهنئة", "عيد مبارك")
        Dim messages As List(Of String) = Nothing
        Dim s = Open(messages)
        Assert.Empty(messages)
        Assert.Equal("100", s.Label3.Text)
        Assert.Equal("WELNEREX", s.TxtSender.Text)
        s.temp1.SelectedIndex = 0
        Raise(s.temp1, "OnSelectionChangeCommitted", EventArgs.Empty)
        Assert.Equal("عيد مبارك", s.txtMessage.Text)
        Assert.Equal({"تم إرسال الرسالة بنجاح"}, Send(s, s.txtMessage.Text, "966501111111,966502222222"))
        Assert.True(s.IsDisposed)
        Assert.Equal({"WELNEREX" & vbTab & "966501111111" & vbTab & "عيد مبارك", "WELNEREX" & vbTab & "966502222222" & vbTab & "عيد مبارك"}, SmsGateway.Program.Sent)
    End Sub

    <Fact>
    Public Sub EmptyTextAndWrongPasswordAreAnsweredWithTheirMessages()
        Dim messages As List(Of String) = Nothing
        Dim s = Open(messages)
        Assert.StartsWith("لم يتم ارسال نص الرسالة", Send(s, "", "966501111111").Single())
        s.Button10.PerformClick()
        Exec("UPDATE stors SET g_pass=@p0", "wrong")
        s = Open(messages)
        Assert.Equal({"كلمة السر خاطئة"}, messages)
        Assert.StartsWith("هناك خطأ في كلمة المرور", Send(s, "مرحبا", "966501111111").Single())
        Assert.False(s.IsDisposed)
        Assert.Empty(SmsGateway.Program.Sent)
    End Sub

    ''' <summary>The store account's password holds an ampersand; the message an emoji (a surrogate pair).</summary>
    <Fact>
    Public Sub PasswordWithAnAmpersandAndAnEmojiGoThroughWhole()
        SmsGateway.Program.AddAccount("966500000000", "p&1", 100, "WELNEREX")
        Exec("UPDATE stors SET g_pass=@p0", "p&1")
        Dim messages As List(Of String) = Nothing
        Dim s = Open(messages)
        Assert.Equal({"", "100"}, {String.Join(" ", messages), s.Label3.Text})
        Assert.Equal({"تم إرسال الرسالة بنجاح"}, Send(s, "شكرا " & ChrW(&HD83D) & ChrW(&HDE42), "966501111111"))
        Assert.Equal({"WELNEREX" & vbTab & "966501111111" & vbTab & "شكرا " & ChrW(&HD83D) & ChrW(&HDE42)}, SmsGateway.Program.Sent)
    End Sub
End Class
