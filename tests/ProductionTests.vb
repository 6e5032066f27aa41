''' <summary>The production order (entag) opened from the main menu: components out of one store, the product into another.</summary>
Public Class ProductionTests
    Implements IDisposable

    Public Sub New()
        SeedStores()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        CloseStock()
    End Sub

    Private Function NewOrder() As entag
        Fm.g_mainform.أمرلإنتاججديدToolStripMenuItem.PerformClick()
        Return Fm.entag
    End Function

    ''' <summary>4 كعك into the second store from 2 سكر and 3 دقيق of the main store.</summary>
    Private Function FillOrder() As entag
        Dim e = NewOrder()
        e.stor_name.Text = Second
        ScanLine(e.k_n_nom, e.countt, e.Button1, "628320033", 4)
        ScanLine(e.k_n_nom_ent, e.countt_ent, e.Button1_ent, "628300011", 2)
        ScanLine(e.k_n_nom_ent, e.countt_ent, e.Button1_ent, "628310022", 3)
        Return e
    End Function

    <Fact>
    Public Sub ComponentsLeaveOneStoreAndTheProductEntersTheOtherAtTheirCost()
        Dim e = FillOrder()
        Assert.Equal({"new", "1", "إنتاج عادي", Main}, {e.hala.Text, e.fs_code.Text, e.entag_kind.Text, e.stor_name_ent.Text})
        Assert.Equal("2 8 16", Cells(e.dg_ent, 0, "sf_count_ent", "sf_cost_ent", "sf_total_ent"))
        Assert.Equal("3 4 12", Cells(e.dg_ent, 1, "sf_count_ent", "sf_cost_ent", "sf_total_ent"))
        Assert.Equal("4 4 7 28 28", Cells(e.dg, 0, "sf_count", "added", "sf_cost", "sf_total", "sf_total_rel"))
        Assert.Equal({"28.00", "28.00"}, {e.fs_total.Text, e.fs_total_ent.Text})
        e.fs_khasm_p.Text = "5"
        Assert.Equal({"تم حفظ امر انتاج بنجاح "}, Answer(Sub() Key(e, Keys.F9)))
        Assert.Equal("edit", e.hala.Text)
        Assert.Equal("1 المخزن الفرعي المخزن الرئيسي 28 28 admin 1-1-" & Now.Year, Vals("SELECT fs_code, stor_name, stor_name_ent, fs_total, fs_total_ent, user_add, id_ky FROM entag"))
        Assert.Equal("5", Vals("SELECT fs_khasm_p FROM entag"))
        Assert.Equal("4 7 28", Vals("SELECT sf_count, sf_cost, sf_total FROM sub_entag1"))
        Assert.Equal("2 5 28", Vals("SELECT count(*), sum(sf_count_ent), sum(sf_total_ent) FROM sub_entag2"))
        Assert.Equal({"38 0", "22 0", "0 4"}, {Balances("30"), Balances("31"), Balances("32")})
        Key(e, Keys.F11)
        Assert.Contains("كعك | حبة | 0 | 4 | 4 | 7 | 28", Preview("gard_a4"))
    End Sub

    ''' <summary>The order of FillOrder saved, closed and opened again in the screen to be changed.</summary>
    Private Function ReopenedOrder() As entag
        Answer(Sub() Key(FillOrder(), Keys.F9))
        Fm.entag.Button10.PerformClick()
        SQLstr_entag = "SELECT * FROM entag WHERE id_ky='1-1-" & Now.Year & "'"
        SQLstr_sub_entag1 = "SELECT * FROM sub_entag1 WHERE id_ky='1-1-" & Now.Year & "'"
        SQLstr_sub_entag2 = "SELECT * FROM sub_entag2 WHERE id_ky_ent='1-1-" & Now.Year & "'"
        Dim e = Fm.entag
        e.hala.Text = "edit" : e.MdiParent = Fm.g_mainform : e.Show() : e.t_Open_entag()
        Return e
    End Function

    <Fact>
    Public Sub SavedOrderIsReopenedAComponentDeletedAndOneAdded()
        Dim e = ReopenedOrder()
        Assert.Equal({"1", "2", Second, "28"}, {e.dg.RowCount.ToString, e.dg_ent.RowCount.ToString, e.stor_name.Text, Val(e.fs_total_ent.Text).ToString})
        e.dg_ent.Rows(1).Selected = True
        Answer(Sub() Raise(e.dg_ent, "OnCellContentClick", New DataGridViewCellEventArgs(e.delll_ent.Index, 1)), Sub(m As msgbox_3) m.Button1.PerformClick())
        ScanLine(e.k_n_nom_ent, e.countt_ent, e.Button1_ent, "628300011", 1)
        Assert.Equal({"تم حفظ امر انتاج بنجاح "}, Answer(Sub() Key(e, Keys.F9)))
        Assert.Equal("2 3", Vals("SELECT count(*), sum(sf_count_ent) FROM sub_entag2"))
        Assert.Equal("6 24 24 24", Vals("SELECT s.sf_cost, s.sf_total, h.fs_total, h.fs_total_ent FROM sub_entag1 s INNER JOIN entag h ON h.id_ky = s.id_ky"))
        Assert.Equal({"37 0", "25 0"}, {Balances("30"), Balances("31")})
    End Sub

    <Fact>
    Public Sub SavedOrderOpensFromTheListWithItsLinesAndTotals()
        Answer(Sub() Key(FillOrder(), Keys.F9))
        Fm.entag.Button10.PerformClick()
        Fm.g_mainform.بحثاستعراضأوامرالإنتاجToolStripMenuItem.PerformClick()
        Dim list = Fm.all_entag
        list.dg.CurrentCell = list.dg.Rows(0).Cells(0)
        Raise(list.dg, "OnDoubleClick", EventArgs.Empty)
        Dim e = Fm.entag
        Assert.Equal({"view", "1-1-" & Now.Year, Second, Main}, {e.hala.Text, e.id_ky.Text, e.stor_name.Text, e.stor_name_ent.Text})
        Assert.Equal("1 4 4 7 28 28", e.dg.RowCount & " " & Cells(e.dg, 0, "sf_count", "added", "sf_cost", "sf_total", "sf_total_rel"))
        Assert.Equal("2 2 8 16 3 4 12", e.dg_ent.RowCount & " " & Cells(e.dg_ent, 0, "sf_count_ent", "sf_cost_ent", "sf_total_ent") & " " & Cells(e.dg_ent, 1, "sf_count_ent", "sf_cost_ent", "sf_total_ent"))
        Assert.Equal({"28", "28"}, {Val(e.fs_total.Text).ToString, Val(e.fs_total_ent.Text).ToString})
    End Sub

    <Fact>
    Public Sub EmptyOrderASecondProductAndAComponentBeyondItsStockAreRefused()
        Dim e = NewOrder()
        Assert.Equal({"لا يمكن حفظ أمر إنتاج لا تحتوي على أصناف"}, Answer(Sub() Key(e, Keys.F9)))
        Scan(e.k_n_nom_ent, "628300011")
        e.countt_ent.Text = "41"
        Assert.Equal({"الرصيد المتوفر لا يكفي للكمية المدخله"}, Answer(Sub() e.Button1_ent.PerformClick()))
        Assert.Equal({"0", "40"}, {e.dg_ent.RowCount.ToString, e.countt_ent.Text})
        ScanLine(e.k_n_nom, e.countt, e.Button1, "628320033", 4)
        Assert.Equal({"لا يمكن أن يحتوي أمر الإنتاج على أكثر من صنف"}, Answer(Sub() ScanLine(e.k_n_nom, e.countt, e.Button1, "628310022", 1)))
        Assert.Equal(1, e.dg.RowCount)
        Scan(e.k_n_nom_ent, "628300011") : e.countt_ent.Text = "" : e.Button1_ent.PerformClick()
        Assert.Equal("1 0", e.dg_ent.RowCount & " " & Cells(e.dg_ent, 0, "sf_count_ent"))
        Assert.Equal({"new", "0"}, {e.hala.Text, Vals("SELECT count(*) FROM entag")})
    End Sub

    <Fact>
    Public Sub ProductOfAReopenedOrderIsReplaced()
        Dim e = ReopenedOrder()
        e.dg.Rows(0).Selected = True
        Answer(Sub() Raise(e.dg, "OnCellContentClick", New DataGridViewCellEventArgs(e.delll.Index, 0)), Sub(m As msgbox_3) m.Button1.PerformClick())
        ScanLine(e.k_n_nom, e.countt, e.Button1, "628310022", 5)
        Assert.Equal("1 31 5", e.dg.RowCount & " " & e.dg.Rows(0).Cells("sf_k_code").Value & " " & Val(e.dg.Rows(0).Cells("sf_count").Value))
    End Sub
End Class
