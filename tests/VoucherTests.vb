''' <summary>Receipt, payment and box-transfer vouchers from the cash menu, the receipts analysis, the customer dues, and their posting to the journal.</summary>
Public Class VoucherTests
    Implements IDisposable
    ReadOnly g As g_mainform = MainWindow()

    ''' <summary>Customer عميل أول (10002) owing 250 of a 300 sale; a second box صندوق فرعي (40002).</summary>
    Public Sub New()
        Sql("INSERT INTO acounts (ac_code, ac_name, ac_kind) VALUES ('10002', @p0, @p1), ('40002', @p2, @p3)", "عميل أول", "عميل", "صندوق فرعي", "صندوق")
        Sql("INSERT INTO f_sale (fs_code, fs_date, ac_code, ac_name, fs_safi_a, fs_madfo, yr, branch_id, id_ky) VALUES (1, @p0, '10002', @p1, 300, 50, @p2, 1, 's1')", Date.Today, "عميل أول", curnt_year)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        CloseAll()
    End Sub

    ''' <summary>A new voucher from its menu item: the account picked, the amount typed, saved; returns the boxes shown.</summary>
    Private Function Save(ByVal item As ToolStripMenuItem, ByVal account As String, ByVal amount As String) As List(Of String)
        item.PerformClick()
        Dim v = CType(g.ActiveMdiChild, sanad)
        PickAccount(v.Button2, account)
        v.fs_total.Text = amount
        Return Answer(Sub() v.Button3.PerformClick())
    End Function

    <Fact>
    Public Sub ReceiptIsInTheReceiptsAnalysisAndLowersTheCustomersDues()
        Assert.Equal({"تم حفظ السند بنجاح "}, Save(g.سندقبضToolStripMenuItem, "عميل أول", "100"))
        g.تحليلالمقبوضاتToolStripMenuItem.PerformClick()
        Dim a = CType(g.ActiveMdiChild, sanad)
        a.Button9.PerformClick()
        Assert.Equal("1 الصندوق الرئيسي 10002 عميل أول 100", String.Join(" ", {0, 2, 3, 4, 5}.Select(Function(c) a.dg.Rows(0).Cells(c).Value)))
        Answer(Sub() g.كشفمديونياتالعملاءToolStripMenuItem.PerformClick())
        Assert.Contains("10002 | عميل أول | 300 | 150 | 150", Preview("safi_maden"))
    End Sub

    <Fact>
    Public Sub WizardPostsEachVoucherAsABalancedEntryThatTheJournalListDeletes()
        Save(g.سندقبضToolStripMenuItem, "عميل أول", "100")
        Save(g.سندصرفToolStripMenuItem, "عميل أول", "30")
        Save(g.تحويلمنخزينةإلىأخرىToolStripMenuItem, "صندوق فرعي", "20")
        Assert.Equal({"تم ترحيل 3 سند"}, Answer(Sub() g.غنشاءالقيودالآليةللسنداتToolStripMenuItem.PerformClick()))
        Dim l = CType(g.ActiveMdiChild, all_gornal)
        Assert.Equal({"3 سندات التحويل 20", "2 سندات الصرف 30", "1 سندات القبض 100"}, l.ListView1.Items.Cast(Of ListViewItem).Select(Function(i) String.Join(" ", {4, 12, 7}.Select(Function(c) i.SubItems(c).Text))))
        Dim lines = l.ListView1.Items.Cast(Of ListViewItem).Select(Function(i)
                                                                      i.Selected = True
                                                                      i.Selected = False
                                                                      Return String.Join(" ", l.List2.Items.Cast(Of ListViewItem).Select(Function(x) x.SubItems(5).Text & ":" & x.SubItems(3).Text & "/" & x.SubItems(4).Text))
                                                                  End Function)
        Assert.Equal({"40001:0/20 40002:20/0", "40001:0/30 10002:30/0", "40001:100/0 10002:0/100"}, lines)
        Assert.Equal("1 True 180", Vals("SELECT k.gor_id, k.lok, s.rased FROM kabd k, safi_maden s WHERE s.ac_code='10002'"))
        l.ListView1.Items(2).Selected = True
        Answer(DialogResult.Yes, Sub() l.Button1.PerformClick())
        Assert.Equal("0  False 0", Vals("SELECT gor_id, gor_id_ky, lok, (SELECT COUNT(*) FROM gornal WHERE gor_id=1) FROM kabd"))
    End Sub

    ''' <summary>The first commit's three steps: the posted receipt's entry cancelled, the receipt corrected from its screen, posted again; the entry opens its receipt, which stays unchanged while posted.</summary>
    <Fact>
    Public Sub ReceiptIsCorrectedAfterItsEntryIsCancelledAndOpensFromTheNewEntry()
        Save(g.سندقبضToolStripMenuItem, "عميل أول", "100")
        Answer(Sub() g.غنشاءالقيودالآليةللسنداتToolStripMenuItem.PerformClick())
        Dim l = CType(g.ActiveMdiChild, all_gornal)
        l.ListView1.Items(0).Selected = True
        Answer(DialogResult.Yes, Sub() l.Button1.PerformClick())
        g.سندقبضToolStripMenuItem.PerformClick()
        Dim v = CType(g.ActiveMdiChild, sanad)
        v.Button9.PerformClick()
        v.dg.CurrentCell = v.dg.Rows(0).Cells(0)
        Raise(v.dg, "OnDoubleClick", EventArgs.Empty)
        Assert.Equal({"1", "10002", "100"}, {v.fs_code.Text, v.ac_code0.Text, v.fs_total.Text})
        v.fs_total.Text = "120"
        Assert.Equal({"تم حفظ السند بنجاح "}, Answer(Sub() v.Button3.PerformClick()))
        Assert.Equal({"2", ""}, {v.fs_code.Text, v.ac_code0.Text})
        Assert.Equal({"تم ترحيل 1 سند"}, Answer(Sub() g.غنشاءالقيودالآليةللسنداتToolStripMenuItem.PerformClick()))
        Assert.Equal("1 1 120 True", Vals("SELECT (SELECT COUNT(*) FROM kabd), (SELECT COUNT(*) FROM gornal), total_ac_maden, (SELECT lok FROM kabd) FROM gornal"))
        l = CType(g.ActiveMdiChild, all_gornal)
        l.ListView1.Items(0).Selected = True
        Raise(l.ListView1, "OnDoubleClick", EventArgs.Empty)
        Assert.Empty(Answer(Sub() Fm.gornal.Button5.PerformClick()))
        v = CType(g.ActiveMdiChild, sanad)
        Assert.Equal({"سند قبض جديد", "1", "عميل أول", "120"}, {v.Text, v.fs_code.Text, v.ac_name0.Text, v.fs_total.Text})
        Assert.Equal({"لا يمكن التعديل على سند مرحل .. قم بإلغاء القيد أولا"}, Answer(Sub() v.Button3.PerformClick()))
    End Sub

    <Fact>
    Public Sub EmptyAmountIsRefused()
        Assert.Equal({"يرجى إدخال المبلغ"}, Save(g.سندصرفToolStripMenuItem, "عميل أول", ""))
        Assert.Equal("0", Vals("SELECT COUNT(*) FROM sarf"))
    End Sub
End Class
