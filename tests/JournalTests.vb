''' <summary>The journal entries list (all_gornal) opened from the main menu: list, narrow, lines, source document, delete, print.</summary>
Public Class JournalTests
    Implements IDisposable
    ReadOnly y As Integer = Date.Today.Year
    ReadOnly l As all_gornal

    ''' <summary>This year: entry 1 (general, admin, 1 January, 100), entry 2 (posted from purchase invoice 7, by سالم, 31 December, 500), entry 4 (a receipt, 30); entry 3 of last year.</summary>
    Public Sub New()
        MainWindow()
        AddPlainUser("سالم")
        Sql("INSERT INTO acounts (ac_code, ac_name, ac_kind, tax) VALUES ('20001', @p0, @p1, 0)", "مورد أول", "مورد")
        Dim entry = "INSERT INTO gornal (gor_id, gor_date, gor_kind, aprove, user_add, s_kind, total_ac_maden, total_ac_dayen, id_ky, yr, gor_memo) VALUES (@p0, @p1, @p2, @p3, @p4, @p5, @p6, @p6, @p7, @p8, '')"
        Dim lines = "INSERT INTO sub_gornal (id_ky, gor_id, ac_code, ac_name, ac_maden, ac_dayen) VALUES (@p0, @p1, '40001', @p2, @p3, 0), (@p0, @p1, '20001', @p4, 0, @p3)"
        Sql(entry, 1, New Date(y, 1, 1), "قيد عام", "قيد مبدئي", "admin", "", 100, "k1", y)
        Sql(lines, "k1", 1, "الصندوق الرئيسي", 100, "مورد أول")
        Sql(entry, 2, New Date(y, 12, 31), "قيد مرحل من السندات", "قيد مبدئي", "سالم", "فواتير المشتريات", 500, "k2", y)
        Sql(lines, "k2", 2, "الصندوق الرئيسي", 500, "مورد أول")
        Sql(entry, 3, New Date(y - 1, 5, 5), "قيد عام", "قيد مبدئي", "admin", "", 70, "k3", y - 1)
        Sql(entry, 4, New Date(y, 6, 15), "قيد مرحل من السندات", "قيد مبدئي", "admin", "سندات القبض", 30, "k4", y)
        Sql("INSERT INTO f_purch (fs_code, fs_date, fs_time, ac_code, ac_name, fs_pmethod, box_name, stor_name, fs_safi_a, yr, branch_id, id_ky, gor_id, gor_id_ky, lok) VALUES (7, @p0, '10:00', '20001', @p1, @p2, @p3, @p4, 500, @p5, 1, 'p7', 2, 'k2', 1)",
            New Date(y, 12, 31), "مورد أول", "نقدي", "الصندوق الرئيسي", "المخزن الرئيسي", y)
        Fm.g_mainform.قيوداليوميةالعامةToolStripMenuItem.PerformClick()
        l = Fm.all_gornal
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        CloseAll()
    End Sub

    ''' <summary>Searches; returns the boxes shown, the listed entry numbers and the debit total.</summary>
    Private Function Search() As String
        Dim seen = Answer(Sub() l.Button9.PerformClick())
        Return String.Concat(seen.Select(Function(m) m & " / ")) & String.Join(" ", l.ListView1.Items.Cast(Of ListViewItem).Select(Function(i) i.SubItems(4).Text)) & " / " & l.g1.Text
    End Function

    Private Sub SelectEntry(ByVal gor_id As String)
        l.ListView1.Items.Cast(Of ListViewItem).First(Function(i) i.SubItems(4).Text = gor_id).Selected = True
    End Sub

    <Fact>
    Public Sub ListsThisYearsEntries()
        Assert.Equal("4 2 1 / 630", Search())
    End Sub

    <Fact>
    Public Sub NarrowsByKindDateAndUser()
        l.gor_kind0.Text = "قيد عام"
        Assert.Equal("1 / 100", Search())
        l.Button4.PerformClick()
        l.date_from.Text = "31/12/" & y
        Assert.Equal("2 / 500", Search())
        l.date_from.Text = "01/01/" & y
        l.user0.SelectedItem = "سالم"
        Assert.Equal("2 / 500", Search())
        l.date_to.Text = ""
        Assert.Equal("تاريخ غير صالح / 2 / 500", Search())
    End Sub

    <Fact>
    Public Sub ShowsTheSelectedEntrysLines()
        Search()
        SelectEntry("1")
        Assert.Equal({"40001 الصندوق الرئيسي 100 0", "20001 مورد أول 0 100"}, l.List2.Items.Cast(Of ListViewItem).Select(Function(i) String.Join(" ", {5, 6, 3, 4}.Select(Function(c) i.SubItems(c).Text))))
    End Sub

    <Fact>
    Public Sub OpensTheEntryThenItsSourceDocument()
        Search()
        SelectEntry("2")
        Raise(l.ListView1, "OnDoubleClick", EventArgs.Empty)
        Dim g = Fm.gornal
        Assert.Equal({"view", "2", "فواتير المشتريات"}, {g.hala.Text, g.gor_id0.Text, g.s_kind.Text})
        Assert.Empty(Answer(Sub() g.Button5.PerformClick()))
        Assert.Equal({"7", "مورد أول"}, {Fm.f_purch.fs_code.Text, Fm.f_purch.ac_name0.Text})
    End Sub

    <Fact>
    Public Sub DeletesAnEntryAndReleasesItsDocument()
        Search()
        SelectEntry("2")
        Assert.Equal({"هل أنت متأكد من هذا الإجراء", "تم حذف القيد الذي اخترته"}, Answer(DialogResult.Yes, Sub() l.Button1.PerformClick()))
        Assert.Equal("4 1 / 130", Search())
        Assert.Equal("0 0", Vals("SELECT (SELECT COUNT(*) FROM gornal WHERE id_ky='k2'), (SELECT COUNT(*) FROM sub_gornal WHERE id_ky='k2')"))
        Assert.Equal("0  False", Vals("SELECT gor_id, gor_id_ky, lok FROM f_purch"))
    End Sub

    <Fact>
    Public Sub PrintsTheList()
        Search()
        Answer(Sub() l.Button6.PerformClick())
        Dim text = Preview("f_rep01")
        Assert.Contains("قيود اليومية", text)
        Assert.Contains($"31/12/{y} | 2 | قيد مرحل من السندات | قيد مبدئي | 500 | 500", text)
        Assert.Contains($"01/01/{y} | 1 | قيد عام | قيد مبدئي | 100 | 100", text)
    End Sub

    ''' <summary>Years kept apart and last year the working year: today is warned of and the range moved into last year.</summary>
    <Fact>
    Public Sub WithSeparateYearsARangeOutsideTheWorkingYearIsMovedIntoIt()
        u_fasl = True : curnt_year = y - 1
        Assert.Equal({" يجب اختيار تاريخ داخل السنة الحالية"}, Answer(Sub() l.reng.SelectedItem = "اليوم"))
        Assert.Equal({"01/01/" & y - 1, "31/12/" & y - 1}, {l.date_from.Text, l.date_to.Text})
        Assert.Equal("3 / 70", Search())
    End Sub
End Class
