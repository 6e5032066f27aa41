Imports System.Reflection

''' <summary>What the main-window and journal tests share: the main window after the admin's log-in, log-in of another user, the forms a click opens.</summary>
Friend Module MainScreens
    ''' <summary>Admin logged in, the main window shown.</summary>
    Function MainWindow() As g_mainform
        LogInAdmin()
        Fm.g_mainform.Show()
        Return Fm.g_mainform
    End Function

    ''' <summary>A plain user (password 77) whose rights are the given bit columns.</summary>
    Sub AddPlainUser(ByVal name As String, ByVal ParamArray rights() As String)
        Sql("INSERT INTO users (U_username, U_pasward, u_level, defult_box_name, defult_Branch_Name" & String.Concat(rights.Select(Function(r) ", " & r)) & ") VALUES (@p0, '77', @p1, @p2, @p3" & String.Concat(rights.Select(Function(r) ", 1")) & ")",
            name, "مستخدم", "الصندوق الرئيسي", "المخزن الرئيسي")
    End Sub

    ''' <summary>Runs action answering the log-in dialog it opens with this user; returns the other boxes' texts.</summary>
    Function LogInAs(ByVal action As Action, ByVal user As String, ByVal password As String) As List(Of String)
        Return Answer(action, Sub(p As pass)
                                  p.U_username.Text = user
                                  p.U_pasward.Text = password
                                  p.Button1.PerformClick()
                              End Sub)
    End Function

    ''' <summary>Clicks a menu item; returns the screens it opened (their type) and the boxes' texts, then closes those screens.</summary>
    Function ClickItem(ByVal item As ToolStripMenuItem) As String
        Dim before = Application.OpenForms.Cast(Of Form)().ToList()
        Dim seen As List(Of String) = Answer(Sub() item.PerformClick())
        Application.DoEvents()
        Dim opened = Application.OpenForms.Cast(Of Form)().Except(before).ToList()
        seen.InsertRange(0, opened.Select(Function(f) f.GetType().Name))
        For Each f In opened
            f.Close()
        Next
        Return String.Join(" | ", seen)
    End Function
End Module

''' <summary>The main window: log-out and in, rights, the menu items and the screens they open, the trial copy, the debts reports.</summary>
Public Class MainWindowTests
    Implements IDisposable
    ReadOnly g As g_mainform = MainWindow()
    ReadOnly y As Integer = Date.Today.Year

    Public Sub Dispose() Implements IDisposable.Dispose
        CloseAll()
    End Sub

    <Fact>
    Public Sub LogsOutAndInAsAnotherUser()
        AddPlainUser("سالم", "d01")
        Assert.Empty(LogInAs(Sub() g.تسجيلخروجToolStripMenuItem.PerformClick(), "سالم", "77"))
        Assert.Equal({"سالم", "مستخدم", "True", "False"}, {welnerex.My.MySettings.Default.user_in, u_level, u_d01.ToString, u_a01.ToString})
        Assert.Equal("المستخدم : سالم", g.c_user.Text)
    End Sub

    <Fact>
    Public Sub PlainUserIsRefusedByARightsFlagAndTheScreenDoesNotOpen()
        AddPlainUser("سالم", "d01")
        LogInAs(Sub() g.تسجيلخروجToolStripMenuItem.PerformClick(), "سالم", "77")
        Assert.Equal("عفوا يا سيد : سالم  ليس لديك صلاحية", ClickItem(g.سندقبضToolStripMenuItem))
        Assert.Equal("kashf_h", ClickItem(g.الخزينةToolStripMenuItem))
    End Sub

    ''' <summary>The items whose screens no other test opens, and what each opens or says (the three web items are left out: they start the machine's browser).</summary>
    <Fact>
    Public Sub MenuItemsOpenTheirScreens()
        Dim expected As New Dictionary(Of ToolStripMenuItem, String) From {
            {g.تحليلالمصروفاتToolStripMenuItem, "sanad"},
            {g.تحليلالضريبةوالإقرارالضريبيToolStripMenuItem, "all_f_sale"},
            {g.تهيئةالحساباتالإفتراضةللسنداتوالتكويدToolStripMenuItem, "all_edahat"},
            {g.تهيئةالحساباتالإفتراضيةللقوائمالماليةوالختاميةToolStripMenuItem, "all_edahat"},
            {g.إعداداتحساباتالقيودالآليةللسنداتوالبضاعةToolStripMenuItem, "all_edahat"},
            {g.معلوماتالإتصالبناToolStripMenuItem, "موقع البرنامج على الإنترنت : http://www.vendor.example"},
            {g.حولالبرنامجToolStripMenuItem, g.Text & vbCrLf & "الإصدار : 1.0.0.0"},
            {g.تصميمملصقاتالباركودللاصنافToolStripMenuItem, "barcode_disin"},
            {g.تغييرشكلفاتورةالمبيعاتToolStripMenuItem, "inv_kind_f"},
            {g.إضافةصنفجديدToolStripMenuItem, "kinds"},
            {g.مجموعاتاصنافشاشةاللمسToolStripMenuItem, "all_groups"},
            {g.تقريرحركةصنفToolStripMenuItem, "movment"},
            {g.بحثعنكودسريالSesToolStripMenuItem, "movment"},
            {g.تقريرشحنةToolStripMenuItem, "movment"},
            {g.تعديلاسعارالبيعللأصنافToolStripMenuItem, "edit_salePrice"},
            {g.الحساباتToolStripMenuItem, "all_acounts"},
            {g.كشفحسابToolStripMenuItem, "kashf_h"},
            {g.كشفحساببالأصنافToolStripMenuItem, "kashf_h"},
            {g.ToolStripMenuItem2, "kashf_h_ac"},
            {g.معالجةالأصنافتحتالتصريفToolStripMenuItem, "tasref"},
            {g.معالجةأوامرالإنتاجالفوريةToolStripMenuItem, "fix_entag"},
            {g.تقريرالحركةاليوميةToolStripMenuItem, "day_movment"},
            {g.مستوياتالحساباتToolStripMenuItem, "levels"},
            {g.عرضشجرةالحساباتToolStripMenuItem, "tree_acounts"}}
        Dim got = expected.Keys.ToDictionary(Function(i) i, AddressOf ClickItem)
        Assert.Equal(expected.Select(Function(p) p.Key.Name & ": " & p.Value), got.Select(Function(p) p.Key.Name & ": " & p.Value))
    End Sub

    <Fact>
    Public Sub TrialCopyRefusesToolsStatementsAuditorNotesAndYearEnd()
        For Each item In {g.وظائفأخرىToolStripMenuItem, g.ميزانمراجعةبالأرصدةToolStripMenuItem, g.قائمةالدخلToolStripMenuItem, g.الميزانيةالعموميةToolStripMenuItem,
                          g.النقدبالصندوقولدىالبنوكToolStripMenuItem, g.المصروفاتالعموميةوالإداريةToolStripMenuItem, g.صافيالمبيعاتToolStripMenuItem, g.تكلفةالمبيعاتToolStripMenuItem,
                          g.المخزونToolStripMenuItem, g.معالجإغلاقالسنةالماليةوترحيلالأرصدةToolStripMenuItem}
            Assert.Equal(item.Name & ": عفوا يا سيد : admin بعض الخصائص معطله في النسخة التجريبية", item.Name & ": " & ClickItem(item))
        Next
    End Sub

    <Theory>
    <InlineData("كشفمديونياتالموردينToolStripMenuItem", "كشف مستحقات الموردين", "20001 | مورد أول | 0500 | 100 | 500 | -400", "عميل أول")>
    <InlineData("كشفمديونياتالعملاءToolStripMenuItem", "كشف مديونيات العملاء", "10002 | عميل أول | 300 | 50 | 250", "مورد أول")>
    Public Sub DebtsReportsShowTheAccountsFromTheDatabase(ByVal item As String, ByVal title As String, ByVal line As String, ByVal other As String)
        Sql("INSERT INTO acounts (ac_code, ac_name, ac_kind, sms_mobile) VALUES ('20001', @p0, @p1, '0500'), ('10002', @p2, @p3, '')", "مورد أول", "مورد", "عميل أول", "عميل")
        Sql("INSERT INTO f_purch (fs_code, fs_date, ac_code, ac_name, fs_safi_a, fs_madfo, yr, branch_id, id_ky) VALUES (1, @p0, '20001', @p1, 500, 100, @p2, 1, 'p1')", Date.Today, "مورد أول", y)
        Sql("INSERT INTO f_sale (fs_code, fs_date, ac_code, ac_name, fs_safi_a, fs_madfo, yr, branch_id, id_ky) VALUES (1, @p0, '10002', @p1, 300, 50, @p2, 1, 's1')", Date.Today, "عميل أول", y)
        Answer(Sub() CType(g.GetType().GetProperty(item, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(g), ToolStripMenuItem).PerformClick())
        Dim text = Preview("safi_maden")
        Assert.Contains(title, text)
        Assert.Contains(line, text)
        Assert.DoesNotContain(other, text)
    End Sub
End Class
