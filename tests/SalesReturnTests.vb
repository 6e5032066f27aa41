''' <summary>The sales return (re_sale) opened from the main menu, the invoice picker (re_sl), the invoice view (res) and the profit popup (reph_in).</summary>
Public Class SalesReturnTests
    Implements IDisposable

    ''' <summary>Invoice 1 to علي, saved: 3 قلم (69 with tax), 2 دفتر with 10 % off (90).</summary>
    Public Sub New()
        Seed()
        Dim s = NewSale()
        PickAccount(s.Button2, "علي")
        Sell(s, "62811111", "3")
        Sell(s, "62822222", "2", "10")
        Answer(Sub() Key(s, Keys.F9))
        s.Close()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        CloseAll()
    End Sub

    ''' <summary>A new return for علي from the menu; "from a sales invoice" opens re_sl on this month's invoices of the customer.</summary>
    Private Function NewReturn() As re_sale
        Fm.g_mainform.مرتجعمبيعاتToolStripMenuItem.PerformClick()
        Dim r = Fm.re_sale
        PickAccount(r.Button2, "علي")
        r.Button9.PerformClick()
        Fm.re_sl.Button9.PerformClick()
        Return r
    End Function

    ''' <summary>1 دفتر taken from invoice 1 through re_sl (45 after its discount) and 1 قلم scanned (20 + 3 tax).</summary>
    Private Function TwoLines(Optional ByVal r As re_sale = Nothing) As re_sale
        If r Is Nothing Then r = NewReturn()
        Dim p = Fm.re_sl
        p.ListView1.Items(0).Selected = True
        p.List2.Items.Cast(Of ListViewItem).First(Function(i) i.SubItems(4).Text = "دفتر").Selected = True
        Raise(p.List2, "OnDoubleClick", EventArgs.Empty)
        r.countt.Text = "1"
        Answer(Sub() r.Button1.PerformClick())
        Sell(r, "62811111", "1")
        Return r
    End Function

    <Fact>
    Public Sub ReturnIsFilledFromASavedInvoiceThroughThePicker()
        Dim r = NewReturn()
        Assert.Equal({"new", "1", "20001"}, {r.hala.Text, r.fs_code.Text, r.ac_code0.Text})
        Dim p = Fm.re_sl
        Assert.Equal("1 علي 159", p.ListView1.Items(0).SubItems(4).Text & " " & p.ListView1.Items(0).SubItems(6).Text & " " & Val(p.ListView1.Items(0).SubItems(12).Text))
        TwoLines(r)
        Assert.Equal("10 1 50 5 45 0 45", Cells(r.dg, 0, "sf_k_code", "sf_count", "sf_sale", "sf_khasm_c", "sf_a_total", "sf_tax", "sf_total"))
        Assert.Equal("1 1 20 0 20 3 23", Cells(r.dg, 1, "sf_k_code", "sf_count", "sf_sale", "sf_khasm_c", "sf_a_total", "sf_tax", "sf_total"))
        Assert.Equal({"65.00", "3.00", "68.00", "2"}, {r.fs_total.Text, r.f_tax.Text, r.fs_safi_a.Text, r.unit_count.Text})
        Sql("UPDATE f_sale SET fs_date=@p0", Date.Today.AddYears(-2))
        p.reng.Text = "من البداية" : p.Button9.PerformClick()
        Assert.Equal(1, p.ListView1.Items.Count)
    End Sub

    <Fact>
    Public Sub LinesAreDeletedWithF8AndF9SavesAndTheStockViewShowsTheGoodsBack()
        Dim r = TwoLines()
        Sell(r, "62822222", "4")
        r.dg.ClearSelection()
        Assert.Equal({"اختر صنف لحذفه"}, Answer(Sub() Key(r, Keys.F8)))
        DropLine(r, r.dg, 2)
        Assert.Equal({"2", "68.00"}, {r.dg.RowCount.ToString, r.fs_safi_a.Text})
        Assert.Equal({"تم حفظ الفاتورة بنجاح "}, Answer(Sub() Key(r, Keys.F9)))
        Assert.Equal({"view", "False", "True"}, {r.hala.Text, r.Button1.Enabled.ToString, r.Button5.Enabled.ToString})
        Assert.Equal("1 20001 65 3 68 1-1-" & Now.Year, Vals("SELECT fs_code, ac_code, fs_total, f_tax, fs_safi_a, id_ky FROM re_sale"))
        Assert.Equal("2 2 68", Vals("SELECT count(*), sum(sf_count), sum(sf_total) FROM sub_re_sale"))
        Assert.Equal("99 98", MainStock())
    End Sub

    <Fact>
    Public Sub SavedReturnPrintsOnRollAndA4()
        Dim r = TwoLines()
        Answer(Sub() Key(r, Keys.F9))
        re_sale_kind = "ورقة رول"
        Dim roll = Printed(Sub() Key(r, Keys.F11))
        Assert.Contains("دفتر | 1 | 45 | 45", roll)
        Assert.Contains("قلم | 1 | 20 | 23", roll)
        re_sale_kind = "ورقة كاملة a4"
        Key(r, Keys.F11)
        Dim a4 = Preview("re_sale_a4")
        Assert.Contains("دفتر | 1 | 45 | 45", a4)
        Assert.Contains("علي", a4)
    End Sub

    <Fact>
    Public Sub EmptyReturnIsRefused()
        Fm.g_mainform.مرتجعمبيعاتToolStripMenuItem.PerformClick()
        Dim r = Fm.re_sale
        Assert.Equal({"لا يمكن حفظ فاتورة لا تحتوي على أصناف"}, Answer(Sub() Key(r, Keys.F9)))
        Assert.Equal({"0", "new"}, {Vals("SELECT count(*) FROM re_sale"), r.hala.Text})
    End Sub

    ''' <summary>Two returns without a customer, one saved with F12 and the next with F9, then F10: both on the cash account, and the third starts on it.</summary>
    <Fact>
    Public Sub ReturnsSavedInARowAreOnTheCashAccountAndReopenFromTheList()
        Fm.g_mainform.مرتجعمبيعاتToolStripMenuItem.PerformClick()
        Dim r = Fm.re_sale
        Sell(r, "62811111", "1")
        Answer(Sub() Key(r, Keys.F12), Sub(f As f_sumery)
                                           f.cprint.Checked = False
                                           f.Button2.PerformClick()
                                       End Sub)
        Sell(r, "62811111", "1")
        Answer(Sub() Key(r, Keys.F9))
        Answer(Sub() Key(r, Keys.F10))
        Assert.Equal({"3", nakd}, {r.fs_code.Text, r.ac_code0.Text})
        r.Close()
        Assert.Equal("2 40001 الصندوق الرئيسي 23", Vals("SELECT COUNT(*), MIN(ac_code), MIN(ac_name), MIN(fs_safi_a) FROM re_sale WHERE ac_code = '40001'"))
        Dim l = FirstListed("مرتجع البيع")
        Assert.Empty(Answer(Sub() Raise(l.ListView1, "OnDoubleClick", EventArgs.Empty)))
        Assert.Equal({"1", "23"}, {Fm.re_sale.dg.RowCount.ToString, Fm.re_sale.fs_safi_a.Text})
    End Sub

    <Fact>
    Public Sub ADoubleClickInThePickerShowsTheWholeInvoiceInRes()
        NewReturn()
        Dim p = Fm.re_sl
        p.ListView1.Items(0).Selected = True
        Raise(p.ListView1, "OnDoubleClick", EventArgs.Empty)
        Dim v = CType(Fm.g_mainform.ActiveMdiChild, res)
        Assert.Equal({"1", "20001", "علي", "2", "159"}, {v.fs_code.Text, v.ac_code0.Text, v.ac_name0.Text, v.dg.RowCount.ToString, Val(v.fs_safi_a.Text).ToString})
    End Sub

    <Fact>
    Public Sub ProfitPopupShowsTheInvoiceProfitBeforeAndAfterItsDiscount()
        Dim s = NewSale()
        Sell(s, "62811111", "3")
        Sell(s, "62822222", "2", "10")
        Answer(Sub() Key(s, Keys.F6), Sub(f As f_sumery)
                                          f.fs_khasm_c.Text = "4"
                                          f.Button2.PerformClick()
                                      End Sub)
        s.Button9.PerformClick()
        Assert.Equal({"54", "50"}, {Val(Fm.reph_in.rep0.Text).ToString, Val(Fm.reph_in.rep1.Text).ToString})
    End Sub

    ''' <summary>قلم (code 1, inside دفتر's code 10; 20 + 15 % tax, cost 12) returned, the return reopened from the list, قلم added as a new line and then merged.</summary>
    <Fact>
    Public Sub LinesAddedToAReopenedReturnTakeTheirItemsDescriptionAndLeaveTaxOutOfProfitAndTotal()
        Sql("UPDATE kinds SET wasf=k_name")
        Fm.g_mainform.مرتجعمبيعاتToolStripMenuItem.PerformClick()
        Dim r = Fm.re_sale
        Sell(r, "62811111", "1")
        Assert.Equal("قلم", r.dg.Rows(0).Cells("wasf").Value)
        Answer(Sub() Key(r, Keys.F9))
        r.Close()
        Dim l = FirstListed("مرتجع البيع")
        Answer(Sub() l.Button2.PerformClick())
        r = Fm.re_sale
        Assert.Equal("edit", r.hala.Text)
        Sell(r, "62811111", "1")
        Assert.Equal("قلم 20 3 8", r.dg.Rows(1).Cells("wasf").Value & " " & Cells(r.dg, 1, "sf_a_total", "sf_tax", "sf_reph"))
        repet = True
        Sell(r, "62811111", "1")
        Assert.Equal("2 40 6 46", Cells(r.dg, 0, "sf_count", "sf_a_total", "sf_tax", "sf_total"))
    End Sub
End Class
