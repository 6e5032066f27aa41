''' <summary>Users (settings screen, users page; dialog userscontrol). The shipped conn.txt is the trial copy, whose save blanks a user's password.</summary>
Public Class UsersTests
    Implements IDisposable

    Public Sub New()
        LogInAdmin()
        Fm.g_mainform.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        CloseAll()
    End Sub

    Private Function OpenUsers() As props
        Fm.g_mainform.إعدادالبرنامجToolStripMenuItem.PerformClick()
        Fm.props.NavigationPane1.SelectedPage = Fm.props.NavigationPage5
        Return Fm.props
    End Function

    Private Sub SelectUser(ByVal p As props, ByVal name As String)
        p.users_list.Items.Cast(Of ListViewItem)().Single(Function(i) i.SubItems(1).Text = name).Selected = True
    End Sub

    <Fact>
    Public Sub NewUserWithRightsAndYearsLogsInAndIsRefusedTheSettings()
        Dim p = OpenUsers()
        Dim m = Answer(Sub() p.Button11.PerformClick(), Sub(u As userscontrol) u.BeginInvoke(New MethodInvoker(
            Sub()
                u.U_username.Text = "سالم"
                u.U_pasward.Text = "555"
                u.u_level.Text = "مستخدم"
                u.defult_store_Name.Text = "المخزن الرئيسي"
                u.default_box.Text = "الصندوق الرئيسي"
                u.b01.Checked = True
                u.j01.Checked = True
                u.h_aten.Checked = True
                u.yyr.Text = CStr(Now.Year - 1)
                u.Button11.PerformClick()
                u.Button2.PerformClick()
            End Sub)))
        Assert.Equal({"تم الحفظ  بنجاح "}, m)
        Assert.Equal(2, p.users_list.Items.Count)
        Assert.Equal(" مستخدم False True True True", Vals("SELECT U_pasward, u_level, a01, b01, j01, h_aten FROM users WHERE U_username=N'سالم'"))
        Assert.Equal((Now.Year - 1) & " " & Now.Year, Vals("SELECT min(yr), max(yr) FROM user_year WHERE U_username=N'سالم'"))
        Assert.Empty(LogInAs(Sub() Fm.g_mainform.تسجيلخروجToolStripMenuItem.PerformClick(), "سالم", ""))
        Assert.Equal("مستخدم", u_level)
        Assert.True(u_b01)
        Dim refused = Answer(Sub() Fm.g_mainform.إعدادالبرنامجToolStripMenuItem.PerformClick())
        Assert.Equal({"عفوا يا سيد : سالم  ليس لديك صلاحية"}, refused)
    End Sub

    <Fact>
    Public Sub UserIsEditedKeepingUnchangedRightsThenDeletedButNotTheLastOne()
        Exec("INSERT INTO acounts (ac_code, ac_name, ac_kind) VALUES ('40002', @p0, @p1)", "صندوق الفرع", "صندوق")
        Exec("INSERT INTO users (U_username, u_level, defult_Branch_Name, defult_box_name, b01, j01) VALUES (@p0, @p1, @p2, @p3, 1, 1)", "سالم", "مستخدم", "المخزن الرئيسي", "الصندوق الرئيسي")
        Exec("INSERT INTO user_year (U_username, yr) VALUES (@p0, @p1)", "سالم", Now.Year)
        Dim p = OpenUsers()
        SelectUser(p, "سالم")
        p.Button12.PerformClick()
        Dim u = Fm.userscontrol
        Assert.True(u.b01.Checked AndAlso u.j01.Checked)
        u.a01.Checked = True
        u.default_box.Text = "صندوق الفرع"
        Assert.Equal({"تم التعديل على المستخدم بنجاح  "}, Answer(Sub() u.Button2.PerformClick()))
        Assert.Equal("True True True صندوق الفرع", Vals("SELECT a01, b01, j01, defult_box_name FROM users WHERE U_username=N'سالم'"))
        Assert.Equal("الصندوق الرئيسي", welnerex.My.MySettings.Default.default_box)
        u.Close()

        SelectUser(p, "سالم")
        Assert.Equal({"تم حذف المستخدم الذي اخترته"}, Answer(Sub() p.Button13.PerformClick(), Sub(f As msgbox_3) f.DialogResult = DialogResult.Yes))
        Assert.Null(Vals("SELECT oto FROM users WHERE U_username=N'سالم'"))
        SelectUser(p, "admin")
        Assert.Equal({"لايمكن حذف كل المستخدمين : قم بإضافة مستخدم آخر ثم قم بحذف هذا المستخدم "}, Answer(Sub() p.Button13.PerformClick()))
    End Sub
End Class
