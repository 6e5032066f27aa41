' Sends SMS messages through an HTTP gateway whose base URL is My.Settings.sms_gateway. On load
' the form fills the template list and reads this store's sender name, gateway user name and
' password from the stors table. It then posts those credentials to balance.php to show the
' balance. Sending turns the message into four hex digits per UTF-16 unit, posts it to
' msgSend.php, and ShowResult turns the reply code into a message box. UserName and Password are
' only filled in Form1_Load, so the send button relies on the form having loaded first.
Imports System.Text
Imports System.Net
Imports System.IO
Public Class sendsms
    Public Nikname As String
    Public UserName As String
    Public Password As String
    ''' <summary>
    ''' Calls the Char overload for each character and joins the results, so "ab" becomes "0061"
    ''' &amp; "0062" = "00610062". An empty string returns String.Empty. Each UTF-16 unit is handled
    ''' on its own, so a surrogate pair gives two four-digit groups.
    ''' </summary>
    Private Function ConvertToUnicode(ByVal val As String) As String
        Dim temp As String = String.Empty
        Dim i As Integer
        For i = 0 To val.Length - 1
            temp &= ConvertToUnicode(Convert.ToChar(val.Substring(i, 1)))
        Next
        Return temp
    End Function
    Private Function ConvertToUnicode(ByVal ch As Char) As String
        Dim bytes() As Byte = {CByte(AscW(ch) And &HFF), CByte((AscW(ch) >> 8) And &HFF)}
        ' The UTF-16 unit is split low byte first, so bytes(1) is the high byte and goes first.
        ' For example, U+0627 gives bytes 27 06, which becomes "6" & "27" = "627" and is padded to
        ' "0627".
        Return fourDigits(bytes(1).ToString("X") & bytes(0).ToString("X2"))
    End Function
    ''' <summary>
    ''' Left-pads a hex string to four characters. A length outside 1 to 4 matches no Case and
    ''' returns String.Empty. From ConvertToUnicode(Char) only lengths 3 and 4 arrive, because the
    ''' high byte gives one or two digits and the low byte always gives two.
    ''' </summary>
    Private Function fourDigits(ByVal val As String) As String
        Dim result As String = String.Empty
        Select Case val.Length
            Case 1
                result = "000" & val
            Case 2
                result = "00" & val
            Case 3
                result = "0" & val
            Case 4
                result = val
        End Select
        Return result
    End Function
    ''' <summary>
    ''' On Error Resume Next makes any failure fall through to the next statement, so no exception
    ''' reaches Form1_Load. A reply of "1" or "2" is shown as a message box, and any other reply
    ''' text is put in Label3 as the balance.
    ''' </summary>
    Private Sub GetBalance(ByVal username As String, ByVal password As String)
        On Error Resume Next
        Dim respStr As String
        Dim flag As Integer = 0
        Dim req As HttpWebRequest = DirectCast(WebRequest.Create(My.Settings.sms_gateway & "balance.php"), HttpWebRequest)
        req.Method = "POST"
        req.ContentType = "application/x-www-form-urlencoded"
        Dim dataStr As String = "mobile=" & Uri.EscapeDataString(username) & "&password=" & Uri.EscapeDataString(password)
        ' The character count works as the byte count because EscapeDataString leaves only ASCII
        ' characters and the writer encodes in ASCII.
        req.ContentLength = dataStr.Length
        Dim writer As New StreamWriter(req.GetRequestStream(), System.Text.Encoding.ASCII)
        writer.Write(dataStr)
        writer.Close()
        Dim res As HttpWebResponse = DirectCast(req.GetResponse(), HttpWebResponse)
        Dim reader As New StreamReader(res.GetResponseStream())
        respStr = reader.ReadToEnd()
        reader.Close()
        Select Case respStr
            Case "1"
                MessageBox.Show("الجوال غير موجود")
                Exit Select
            Case "2"
                MessageBox.Show("كلمة السر خاطئة")
                Exit Select
            Case Else
                Label3.Text = respStr
                Exit Select
        End Select
    End Sub
    ''' <summary>
    ''' All three DLookup calls read the same stors row, keyed by the configured store id with
    ''' single quotes doubled. The balance request uses the credentials just read, so it must come
    ''' after these lookups.
    ''' </summary>
    Private Sub Form1_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Mod2.ComboBoxData2(temp1, "sms_temp", "temp_id", "temp_id like'%%'", "temp_id")
        Nikname = Mod2.DLookup("g_send", "stors", "stor_id='" & CStr(My.Settings.stor_id).Replace("'", "''") & "'")
        UserName = Mod2.DLookup("g_name", "stors", "stor_id='" & CStr(My.Settings.stor_id).Replace("'", "''") & "'")
        Password = Mod2.DLookup("g_pass", "stors", "stor_id='" & CStr(My.Settings.stor_id).Replace("'", "''") & "'")
        TxtSender.Text = Nikname
        GetBalance(UserName, Password)
    End Sub
    ''' <summary>
    ''' Returns True at the first character found in the alphabet string. It returns False when no
    ''' character matches, including for an empty string.
    ''' </summary>
    Private Function isArabic(ByVal val1 As String) As Boolean
        Dim alphabet As String = "دجحخهعغفقثصضطكمنتالبيسشظزوةىلارؤءئإلإألأآلآ"
        Dim i As Integer
        For i = 0 To val1.Length - 1
            If Not (alphabet.IndexOf(val1.Substring(i, 1)) = -1) Then
                Return True
            End If
        Next
        Return False
    End Function
    ''' <summary>
    ''' Posts one send request and returns the gateway's reply text unchanged, for ShowResult to
    ''' interpret. There is no error handler here, so a failed request throws to the caller. msg
    ''' must already be the hex string from ConvertToUnicode; every field is URL-encoded into the
    ''' body.
    ''' </summary>
    Public Function SendMessage(ByVal username As String, ByVal password As String, ByVal msg As String, ByVal sender As String, ByVal numbers As String) As String
        Dim respStr As String
        Dim req As HttpWebRequest = DirectCast(WebRequest.Create(My.Settings.sms_gateway & "msgSend.php"), HttpWebRequest)
        req.Method = "POST"
        req.ContentType = "application/x-www-form-urlencoded"
        ' msg is URL-encoded again even though it is already hex digits, which leaves it
        ' unchanged. numbers is sent exactly as typed.
        Dim dataStr As String = "mobile=" + Uri.EscapeDataString(username) + "&password=" + Uri.EscapeDataString(password) + "&numbers=" + Uri.EscapeDataString(numbers) + "&sender=" + Uri.EscapeDataString(sender) + "&msg=" + Uri.EscapeDataString(msg) + "&applicationType=24"
        req.ContentLength = dataStr.Length
        Dim writer As New StreamWriter(req.GetRequestStream(), System.Text.Encoding.ASCII)
        writer.Write(dataStr)
        writer.Close()

        Dim res As HttpWebResponse = DirectCast(req.GetResponse(), HttpWebResponse)
        Dim reader As New StreamReader(res.GetResponseStream())
        respStr = reader.ReadToEnd()
        reader.Close()
        Return respStr
    End Function
    ''' <summary>
    ''' Shows a fixed Arabic text for each known gateway code. Only "1", meaning success, closes the
    ''' form, so after any error code the message stays open for another try. Unknown replies are
    ''' shown as received.
    ''' </summary>
    Private Sub ShowResult(ByVal res As String)
        Select Case res
            Case "1"
                MessageBox.Show("تم إرسال الرسالة بنجاح")
                Me.Close()
                Exit Select
            Case "2"
                MessageBox.Show("إن رصيدك لدى موبايلي قد إنتهى ولم يعد به أي رسائل. (لحل المشكلة قم بشحن رصيدك من الرسائل لدى موبايلي. لشحن رصيدك إتبع تعليمات شحن الرصيد)")
                Exit Select
            Case "3"
                MessageBox.Show("إن رصيدك الحالي لا يكفي لإتمام عملية الإرسال. (لحل المشكلة قم بشحن رصيدك من الرسائل لدى موبايلي. لشحن رصيدك إتبع تعليمات شحن الرصيد")
                Exit Select
            Case "4"
                MessageBox.Show("إن إسم المستخدم الذي إستخدمته للدخول إلى حساب الرسائل غير صحيح (تأكد من أن إسم المستخدم الذي إستخدمته هو نفسه الذي تستخدمه عند دخولك إلى موقع موبايلي).")
                Exit Select
            Case "5"
                MessageBox.Show("هناك خطأ في كلمة المرور (تأكد من أن كلمة المرور التي تم إستخدامها هي نفسها التي تستخدمها عند دخولك موقع موبايلي,إذا نسيت كلمة المرور إضغط على رابط نسيت كلمة المرور لتصلك رسالة على جوالك برقم المرور الخاص بك)")
                Exit Select
            Case "6"
                MessageBox.Show("إن صفحة الإرسال لاتجيب في الوقت الحالي (قد يكون هناك طلب كبير على الصفحة أو توقف مؤقت للصفحة فقط حاول مرة أخرى أو تواصل مع الدعم الفني إذا إستمر الخطأ)")
                Exit Select
            Case "12"
                MessageBox.Show("إن حسابك بحاجة إلى تحديث يرجى مراجعة الدعم الفني")
                Exit Select
            Case "13"
                MessageBox.Show("إن إسم المرسل الذي إستخدمته في هذه الرسالة لم يتم قبوله. (يرجى إرسال الرسالة بإسم مرسل آخر أو تعريف إسم المرسل لدى موبايلي)")
                Exit Select
            Case "14"
                MessageBox.Show("إن إسم المرسل الذي إستخدمته غير معرف لدى موبايلي. (يمكنك تعريف إسم المرسل من خلال صفحة إضافة إسم مرسل)")
                Exit Select
            Case "15"
                MessageBox.Show("يوجد رقم جوال خاطئ في الأرقام التي قمت بالإرسال لها. (تأكد من صحة الأرقام التي تريد الإرسال لها وأنها بالصيغة الدولية)")
                Exit Select
            Case "16"
                MessageBox.Show("الرسالة التي قمت بإرسالها لا تحتوي على إسم مرسل. (أدخل إسم مرسل عند إرسالك الرسالة)")
                Exit Select
            Case "17"
                MessageBox.Show("لم يتم ارسال نص الرسالة. الرجاء التأكد من ارسال نص الرسالة والتأكد من تحويل الرسالة الى يوني كود (الرجاء التأكد من استخدام الدالة()")
                Exit Select
            Case "-1"
                MessageBox.Show("لم يتم التواصل مع خادم (Server) الإرسال موبايلي بنجاح. (قد يكون هناك محاولات إرسال كثيرة تمت معا , أو قد يكون هناك عطل مؤقت طرأ على الخادم إذا إستمرت المشكلة يرجى التواصل مع الدعم الفني)")
                Exit Select
            Case "-2"
                MessageBox.Show("لم يتم الربط مع قاعدة البيانات (Database) التي تحتوي على حسابك وبياناتك لدى موبايلي. (قد يكون هناك محاولات إرسال كثيرة تمت معا , أو قد يكون هناك عطل مؤقت طرأ على الخادم إذا إستمرت المشكلة يرجى التواصل مع الدعم الفني)")
                Exit Select
            Case Else
                MessageBox.Show(res.ToString())
                Exit Select
        End Select
    End Sub
    Private Sub SimpleButton1_Click(sender As System.Object, e As System.EventArgs)
    End Sub

    ''' <summary>
    ''' Shows the length against 70 and the number of message parts as Int(length / 69) + 1. For
    ''' example, 68 characters gives 1 part, 69 gives 2, and an empty box gives 1.
    ''' </summary>
    Private Sub txtMessage_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtMessage.TextChanged
        nomber.Text = Len(txtMessage.Text) & "/70"
        Label9.Text = Int(Len(txtMessage.Text) / 69) + 1
    End Sub
    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Only a WebException is caught and reported here. Any other exception from SendMessage or
    ''' ConvertToUnicode propagates out of the click handler. The message is converted to hex before
    ''' posting because the gateway is sent the hex form.
    ''' </summary>
    Private Sub Button3_Click(sender As System.Object, e As System.EventArgs) Handles Button3.Click
        Dim result As String
        Try
            result = SendMessage(UserName, Password, ConvertToUnicode(txtMessage.Text), TxtSender.Text, txtNumbers.Text)
        Catch ex As WebException
            MessageBox.Show(ex.Message)
            Return
        End Try
        ShowResult(result)
    End Sub

    ''' <summary>
    ''' Closes the form and then disposes it through the base class.
    ''' </summary>
    Private Sub Button10_Click(sender As Object, e As EventArgs) Handles Button10.Click
        Me.Close()
        MyBase.Dispose()
    End Sub

    ''' <summary>
    ''' Copies the chosen template's text into txtMessage, which also refreshes the counters through
    ''' TextChanged. The id has its single quotes doubled, and an empty selection leaves the message
    ''' untouched.
    ''' </summary>
    Private Sub temp1_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles temp1.SelectionChangeCommitted
        If Not String.IsNullOrEmpty(temp1.SelectedValue.ToString()) Then
            txtMessage.Text = Mod2.DLookup("temp_desc", "sms_temp", "temp_id= '" & temp1.SelectedValue.ToString().Replace("'", "''") & "'")
        End If
    End Sub
End Class
