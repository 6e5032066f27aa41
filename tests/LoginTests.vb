''' <summary>The start: the log-in dialog checks users and loads the user's settings.</summary>
Public Class LoginTests
    Public Sub New()
        FreshDatabase()
    End Sub

    Private Function LogIn(ByVal user As String, ByVal password As String, ByRef messages As List(Of String)) As DialogResult
        Dim f As New pass
        f.Show()
        f.U_username.Text = user
        f.U_pasward.Text = password
        messages = Answer(Sub() f.Button1.PerformClick())
        Dim result As DialogResult = f.DialogResult
        f.Dispose()
        Return result
    End Function

    <Fact>
    Public Sub AdminLogsInAndGetsYearStoreAndBox()
        Dim messages As List(Of String) = Nothing
        Assert.Equal(DialogResult.OK, LogIn("admin", "123", messages))
        Assert.Empty(messages)
        Assert.Equal("admin", welnerex.My.MySettings.Default.user_in)
        Assert.Equal("مسؤول", GlobalVariables.u_level)
        Assert.Equal(Now.Year, GlobalVariables.curnt_year)
        Assert.Equal("المخزن الرئيسي", welnerex.My.MySettings.Default.default_stor)
        Assert.Equal("الصندوق الرئيسي", GlobalVariables.def_box)
        Assert.True(GlobalVariables.u_a01)
    End Sub

    <Theory>
    <InlineData("admin", "999", "كلمة المرور غير صحيحة")>
    <InlineData("nobody", "123", "اسم المستخدم غير موجود")>
    <InlineData("", "", "يرجى إدخال اسم المستخدم")>
    Public Sub WrongLogInIsRefusedAndTheDialogStays(ByVal user As String, ByVal password As String, ByVal message As String)
        Dim messages As List(Of String) = Nothing
        Assert.NotEqual(DialogResult.OK, LogIn(user, password, messages))
        Assert.Equal({message}, messages)
    End Sub
End Class
