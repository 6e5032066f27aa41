''' <summary>The transfer between stores (stor_trans) and the store stock report (stor_balanc), opened from the main menu.</summary>
Public Class TransferTests
    Implements IDisposable

    Public Sub New()
        SeedStores()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        CloseStock()
    End Sub

    Private Function NewTransfer() As stor_trans
        Fm.g_mainform.تجويلبضاعةمنمخزنلآخرToolStripMenuItem.PerformClick()
        Return Fm.stor_trans
    End Function

    ''' <summary>10 سكر and 5 دقيق from the main store to the second one, saved with F9.</summary>
    Private Function SaveTransfer() As stor_trans
        Dim s = NewTransfer()
        ScanLine(s.k_n_nom, s.countt, s.Button1, "628300011", 10)
        ScanLine(s.k_n_nom, s.countt, s.Button1, "628310022", 5)
        s.to_stor.Text = Second
        Assert.Equal({"تم حفظ التحويل بنجاح "}, Answer(Sub() Key(s, Keys.F9)))
        Return s
    End Function

    <Fact>
    Public Sub GoodsLeaveOneStoreForTheOtherAndTheTransferIsPrinted()
        Dim s = NewTransfer()
        Assert.Equal({"new", "1", Main, ""}, {s.hala.Text, s.fs_code.Text, s.stor_name.Text, s.to_stor.Text})
        Scan(s.k_n_nom, "628300011")
        Assert.Equal({"30", "40", "8"}, {s.k_n_nom0.Text, Val(s.s_raseed.Text).ToString, s.sale_p.Text})
        SeedLetterCodedItem()
        Scan(s.k_n_nom, "62833004")
        Assert.Equal({"K33", "ملح"}, {s.k_n_nom0.Text, s.k_name0.Text})
        s.Close()
        s = SaveTransfer()
        Assert.Equal("40 10 8 80", Cells(s.dg, 0, "sf_raseed", "sf_count", "sf_cost", "sf_total"))
        Assert.Equal({"edit", "100.00", "15"}, {s.hala.Text, s.fs_total.Text, s.unit_count.Text})
        Assert.Equal("1 المخزن الرئيسي المخزن الفرعي 100 admin 1-1-" & Now.Year, Vals("SELECT fs_code, stor_name, to_stor, fs_total, user_add, id_ky FROM stor_trans"))
        Assert.Equal({"30 10", "20 5"}, {Balances("30"), Balances("31")})
        Key(s, Keys.F11)
        Dim a4 = Preview("stor_trans_a4")
        Assert.Contains("المخزن الفرعي", a4)
        Assert.Contains("سكر | حبة | 10 | 8 | 80", a4)
        Assert.Contains("الإجمالي | 15 | 12 | 100", a4)
    End Sub

    <Fact>
    Public Sub SavedTransferIsReopenedAndChanged()
        SaveTransfer().Button10.PerformClick()
        SQLstr_stor_trans = "SELECT * FROM stor_trans WHERE id_ky='1-1-" & Now.Year & "'"
        SQLstr_sub_stor_trans = "SELECT * FROM sub_stor_trans WHERE id_ky='1-1-" & Now.Year & "'"
        Dim s = Fm.stor_trans
        s.hala.Text = "edit" : s.MdiParent = Fm.g_mainform : s.Show() : s.t_Open_stor_trans()
        Assert.Equal({"2", Second, "100"}, {s.dg.RowCount.ToString, s.to_stor.Text, Val(s.fs_total.Text).ToString})
        s.dg.Rows(0).Selected = True
        Answer(Sub() Key(s, Keys.F5), Sub(f As edit_count)
                                          f.n_count.Text = "4"
                                          f.Button1.PerformClick()
                                      End Sub)
        s.dg.ClearSelection() : s.dg.Rows(1).Selected = True : Key(s, Keys.F8)
        ScanLine(s.k_n_nom, s.countt, s.Button1, "628310022", 2)
        Assert.Equal({"تم حفظ التحويل بنجاح "}, Answer(Sub() Key(s, Keys.F9)))
        Assert.Equal("2 6 40", Vals("SELECT count(*), sum(sf_count), sum(sf_total) FROM sub_stor_trans"))
        Assert.Equal({"36 4", "23 2"}, {Balances("30"), Balances("31")})
    End Sub

    <Fact>
    Public Sub EmptyTransferAndOneWithoutATargetStoreAreRefused()
        Dim s = NewTransfer()
        Assert.Equal({"لا يمكن حفظ تحويل لا تحتوي على أصناف"}, Answer(Sub() Key(s, Keys.F9)))
        ScanLine(s.k_n_nom, s.countt, s.Button1, "628300011", 10)
        repet = True
        For Each n In {"", "2"}
            Scan(s.k_n_nom, "628300011") : s.sale_p.Text = "9" : s.countt.Text = n : s.Button1.PerformClick()
        Next
        Assert.Equal("12 8 96", Cells(s.dg, 0, "sf_count", "sf_cost", "sf_total"))
        Assert.Equal({"لا يمكن حفظ تحويل لا تحتوي على المخون المحول منه والمحول إليه"}, Answer(Sub() Key(s, Keys.F9)))
        Assert.Equal({"new", "0"}, {s.hala.Text, Vals("SELECT count(*) FROM stor_trans")})
        s.to_stor.Text = Second
        Assert.Equal({"تم حفظ التحويل بنجاح "}, Answer(Sub() Key(s, Keys.F9)))
        Assert.Equal("28 12", Balances("30"))
    End Sub

    <Fact>
    Public Sub StoreStockIsListedAndPrinted()
        SaveTransfer()
        Fm.g_mainform.تقريربضاعةمخزنToolStripMenuItem.PerformClick()
        Dim r = CType(Fm.g_mainform.ActiveMdiChild, stor_balanc)
        Assert.Equal(Main, r.stor_name0.Text)
        r.stor_name0.Text = Second
        r.Button9.PerformClick()
        Assert.Equal(3, r.dg.RowCount)
        r.Button6.PerformClick()
        Dim a4 = Preview("stor_balanc0")
        Assert.Contains(Second, a4)
        Assert.Contains("1 | 30 | سكر | حبة | 10 | 12", a4)
        Assert.Contains("2 | 31 | دقيق | حبة | 5 | 6", a4)
    End Sub
End Class
