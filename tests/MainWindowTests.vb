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

    ''' <summary>Clicks a menu item; returns the forms it opened (type and the values their caller sets) and the boxes' texts, then closes those forms.</summary>
    Function ClickItem(ByVal item As ToolStripMenuItem) As String
        Dim before = Application.OpenForms.Cast(Of Form)().ToList()
        Dim seen As List(Of String) = Answering(DialogResult.OK, Sub() item.PerformClick())
        Application.DoEvents()
        Dim opened = Application.OpenForms.Cast(Of Form)().Except(before).ToList()
        seen.InsertRange(0, opened.Select(AddressOf FormValues))
        For Each f In opened
            f.Close()
        Next
        Return String.Join(" | ", seen)
    End Function

    ''' <summary>Type name and the set values (mode, range, filters, codes) of a form.</summary>
    Function FormValues(ByVal f As Form) As String
        Dim s = f.GetType().Name
        For Each n In {"hala", "report_kind", "ac_name0", "stor_name0", "haraka0", "gor_kind0", "tb", "k_code", "kham01", "fs_code", "g_kind0", "reng", "date_from", "date_to"}
            Const all As BindingFlags = BindingFlags.Public Or BindingFlags.NonPublic Or BindingFlags.Instance
            Dim p = f.GetType().GetProperty(n, all)
            Dim v = If(p IsNot Nothing, p.GetValue(f), f.GetType().GetField(n, all)?.GetValue(f))
            Dim txt = If(TypeOf v Is Control, CType(v, Control).Text, TryCast(v, String))
            If n.StartsWith("date") And IsDate(txt) Then txt = CDate(txt).ToString("yyyy-MM-dd")
            If txt > "" Then s &= " " & n & "=" & txt
        Next
        Return s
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
        Assert.StartsWith("kashf_h ", ClickItem(g.الخزينةToolStripMenuItem))
    End Sub

    ''' <summary>Each item and what it opens or says (the three web items are left out: they start the machine's browser).</summary>
    <Fact>
    Public Sub MenuItemsOpenTheirScreensSetAsTheirHandlersSay()
        Dim m1 = New Date(y, Date.Today.Month, 1).ToString("yyyy-MM-dd"), m2 = New Date(y, Date.Today.Month, Date.DaysInMonth(y, Date.Today.Month)).ToString("yyyy-MM-dd")
        Dim today = Date.Today.ToString("yyyy-MM-dd"), yr = $"reng=العام الحالي date_from={y}-01-01 date_to={y}-12-31"
        Dim mov = $"movment stor_name0=المخزن الرئيسي haraka0=جميع الحركات reng=الشهر الحالي date_from={m1} date_to={m2}"
        Dim expected As New Dictionary(Of ToolStripMenuItem, String) From {
            {g.الخزينةToolStripMenuItem, $"kashf_h report_kind=master ac_name0=الصندوق الرئيسي date_from={m1} date_to={today}"},
            {g.سندقبضToolStripMenuItem, $"sanad tb=kabd fs_code=1 {yr}"},
            {g.سندصرفToolStripMenuItem, $"sanad tb=sarf fs_code=1 {yr}"},
            {g.تحويلمنخزينةإلىأخرىToolStripMenuItem, $"sanad tb=trans_to_box fs_code=1 {yr}"},
            {g.تحليلالمقبوضاتToolStripMenuItem, $"sanad tb=kabd fs_code=1 {yr}"},
            {g.تحليلالمصروفاتToolStripMenuItem, $"sanad tb=sarf fs_code=1 {yr}"},
            {g.غنشاءالقيودالآليةللسنداتToolStripMenuItem, $"all_gornal gor_kind0=قيد مرحل من السندات {yr} | تم ترحيل 0 سند"},
            {g.قيوداليوميةالعامةToolStripMenuItem, $"all_gornal {yr}"},
            {g.تقريرتحليلالمبيعاتToolStripMenuItem, $"all_f_sale g_kind0=فواتير البيع {yr}"},
            {g.تحليلالضريبةوالإقرارالضريبيToolStripMenuItem, $"all_f_sale g_kind0=فواتير البيع {yr}"},
            {g.تقريرتحليلالمشترياتToolStripMenuItem, $"all_f_purch g_kind0=فواتير المشتريات {yr}"},
            {g.تسويةالجردToolStripMenuItem, "tas hala=new fs_code=1"},
            {g.تهيئةالحساباتالإفتراضةللسنداتوالتكويدToolStripMenuItem, "all_edahat"},
            {g.تهيئةالحساباتالإفتراضيةللقوائمالماليةوالختاميةToolStripMenuItem, "all_edahat"},
            {g.إعداداتحساباتالقيودالآليةللسنداتوالبضاعةToolStripMenuItem, "all_edahat"},
            {g.معلوماتالإتصالبناToolStripMenuItem, "موقع البرنامج على الإنترنت : http://www.vendor.example"},
            {g.حولالبرنامجToolStripMenuItem, g.Text & vbCrLf & "الإصدار : 1.0.0.0"},
            {g.تصميمملصقاتالباركودللاصنافToolStripMenuItem, "barcode_disin"},
            {g.تغييرشكلفاتورةالمبيعاتToolStripMenuItem, "inv_kind_f"},
            {g.إضافةصنفجديدToolStripMenuItem, "kinds hala=new k_code=10001 kham01=صنف عادي"},
            {g.البضاعةالأصنافToolStripMenuItem, "all_kinds"},
            {g.مجموعاتاصنافشاشةاللمسToolStripMenuItem, "all_groups"},
            {g.تقريرحركةصنفToolStripMenuItem, mov},
            {g.بحثعنكودسريالSesToolStripMenuItem, mov},
            {g.تقريرشحنةToolStripMenuItem, mov},
            {g.تقريربضاعةمخزنToolStripMenuItem, "stor_balanc stor_name0=المخزن الرئيسي"},
            {g.تعديلاسعارالبيعللأصنافToolStripMenuItem, "edit_salePrice"},
            {g.الحساباتToolStripMenuItem, "all_acounts"},
            {g.كشفحسابToolStripMenuItem, $"kashf_h report_kind=master date_from={m1} date_to={today}"},
            {g.كشفحساببالأصنافToolStripMenuItem, $"kashf_h report_kind=detail date_from={m1} date_to={today}"},
            {g.ToolStripMenuItem2, $"kashf_h_ac report_kind=master date_from={m1} date_to={today}"},
            {g.معالجةالأصنافتحتالتصريفToolStripMenuItem, $"tasref {yr}"},
            {g.بحثاستعراضأوامرالإنتاجToolStripMenuItem, $"all_entag {yr}"},
            {g.معالجةأوامرالإنتاجالفوريةToolStripMenuItem, $"fix_entag {yr}"},
            {g.تقريرالحركةاليوميةToolStripMenuItem, $"day_movment reng=اليوم date_from={today} date_to={today}"},
            {g.مستوياتالحساباتToolStripMenuItem, "levels"},
            {g.عرضشجرةالحساباتToolStripMenuItem, "tree_acounts hala=view"}}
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
        Answering(DialogResult.OK, Sub() CType(g.GetType().GetProperty(item, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(g), ToolStripMenuItem).PerformClick())
        Dim text = Preview("safi_maden")
        Assert.Contains(title, text)
        Assert.Contains(line, text)
        Assert.DoesNotContain(other, text)
    End Sub
End Class
