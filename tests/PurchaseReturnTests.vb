''' <summary>The purchase return (f_re_purch) opened from the main menu.</summary>
Public Class PurchaseReturnTests
    Implements IDisposable

    Public Sub New()
        SeedGoods()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        CloseAll()
    End Sub

    Private Function NewReturn() As f_re_purch
        Fm.g_mainform.مرتجعمشترياتToolStripMenuItem.PerformClick()
        Return Fm.f_re_purch
    End Function

    ''' <summary>A return of 2 مسطرة at 10 (scanned) and 3 ممحاة at 3 (picked by code) from مورد الورق.</summary>
    Private Function TwoLines() As f_re_purch
        Dim r = NewReturn()
        PickAccount(r.Button2)
        Scan(r.k_n_nom, "62820001")
        r.countt.Text = "2" : r.sale_p.Text = "10"
        r.Button1.PerformClick()
        Pick(r.k_n_nom, "21")
        r.countt.Text = "3" : r.sale_p.Text = "3"
        r.Button1.PerformClick()
        Return r
    End Function

    <Fact>
    Public Sub SupplierAndLinesByBarcodeCodeAndPickerMakeTheTotals()
        Dim r = TwoLines()
        Assert.Equal({"1", "30001", "2"}, {r.fs_code.Text, r.ac_code0.Text, r.dg.RowCount.ToString})
        Assert.Equal("20 21", r.dg.Rows(0).Cells("sf_k_code").Value & " " & r.dg.Rows(1).Cells("sf_k_code").Value)
        Assert.Equal("2 10 20 20", Cells(r.dg, 0, "sf_count", "sf_sale", "sf_total", "sf_cost"))
        Assert.Equal({"29.00", "29.00", "5"}, {r.fs_total.Text, r.fs_safi_a.Text, r.unit_count.Text})
    End Sub

    <Fact>
    Public Sub AnItemPickedWithAutoAddGoesInAtItsCost()
        Dim r = NewReturn()
        PickAccount(r.Button2)
        r.ChkB1.Checked = True
        Pick(r.k_n_nom, "21")
        Assert.Equal("1 3 3 3", Cells(r.dg, 0, "sf_count", "sf_sale", "sf_total", "sf_cost"))
    End Sub

    <Fact>
    Public Sub WithTaxOnALineIsEditedWithF5AndDeletedWithF8()
        tax_ok0 = True
        Dim r = TwoLines()
        Assert.Equal("20 3 23", Cells(r.dg, 0, "sf_a_total", "sf_tax", "sf_total"))
        r.dg.Rows(0).Selected = True
        Answer(Sub() Key(r, Keys.F5), Sub(f As edit_count)
                                          f.n_count.Text = "4"
                                          f.Button1.PerformClick()
                                      End Sub)
        Assert.Equal("4 40 6 46", Cells(r.dg, 0, "sf_count", "sf_a_total", "sf_tax", "sf_total"))
        Assert.Equal({"6", "55"}, {r.f_tax.Text, r.fs_safi_a.Text})
        r.dg.ClearSelection()
        r.dg.Rows(1).Selected = True
        Key(r, Keys.F8)
        Assert.Equal({"1", "40.00", "6.00", "46.00"}, {r.dg.RowCount.ToString, r.fs_total.Text, r.f_tax.Text, r.fs_safi_a.Text})
    End Sub

    <Fact>
    Public Sub F12SavesPrintsAndTheStockViewShowsTheGoodsOut()
        Dim r = TwoLines()
        re_purch_kind = "ورقة رول"
        Dim text = Printed(Sub() Answer(Sub() Key(r, Keys.F12), Sub(f As f_sumery)
                                                                    f.cash.Text = "29"
                                                                    f.cprint.Checked = True
                                                                    f.Button2.PerformClick()
                                                                End Sub))
        Assert.Contains("مردودات مشتريات", text)
        Assert.Contains("مسطرة | 2 | 10 | 20", text)
        Assert.Contains("ممحاة | 3 | 3 | 9", text)
        Assert.Equal("1 30001 29 29 0 1-1-" & Now.Year, Vals("SELECT fs_code, ac_code, fs_safi_a, fs_madfo, fs_baki, id_ky FROM f_re_purch"))
        Assert.Equal("2 5 29", Vals("SELECT count(*), sum(sf_count), sum(sf_total) FROM sub_re_purch"))
        Assert.Equal("48 47", Stock())
        Assert.Equal({"new", "2", "0"}, {r.hala.Text, r.fs_code.Text, r.dg.RowCount.ToString})
    End Sub

    <Fact>
    Public Sub SavedReturnOpensFromThePurchasesListAndIsChanged()
        Dim r = TwoLines()
        Answer(Sub() Key(r, Keys.F9))
        r.Close()
        Fm.g_mainform.تقريرتحليلالمشترياتToolStripMenuItem.PerformClick()
        Dim l = CType(Fm.g_mainform.ActiveMdiChild, all_f_purch)
        l.g_kind0.EditValue = "مردودات المشتريات"
        l.Button9.PerformClick()
        l.ListView1.Items(0).Selected = True
        Assert.Equal(2, l.List2.Items.Count)
        Assert.Empty(Answer(Sub() l.Button2.PerformClick()))
        r = Fm.f_re_purch
        Assert.Equal({"edit", "1", "2"}, {r.hala.Text, r.fs_code.Text, r.dg.RowCount.ToString})
        r.dg.Rows(0).Selected = True
        Answer(Sub() Key(r, Keys.F5), Sub(f As edit_count)
                                          f.n_count.Text = "4"
                                          f.Button1.PerformClick()
                                      End Sub)
        r.dg.ClearSelection()
        r.dg.Rows(1).Selected = True
        Key(r, Keys.F8)
        Scan(r.k_n_nom, "62821002") : r.countt.Text = "1" : r.sale_p.Text = "3" : r.Button1.PerformClick()
        Assert.Equal({"تم حفظ الفاتورة بنجاح "}, Answer(Sub() Key(r, Keys.F9)))
        Assert.Equal("43 43", Vals("SELECT fs_total, fs_safi_a FROM f_re_purch"))
        Assert.Equal("2 5 43", Vals("SELECT count(*), sum(sf_count), sum(sf_total) FROM sub_re_purch"))
        Assert.Equal("46 49", Stock())
    End Sub

    <Fact>
    Public Sub EmptyReturnIsRefused()
        Dim r = NewReturn()
        Assert.Equal({"لا يمكن حفظ فاتورة لا تحتوي على أصناف"}, Answer(Sub() Key(r, Keys.F9)))
        Assert.Equal("0", Vals("SELECT count(*) FROM f_re_purch"))
        Assert.Equal("new", r.hala.Text)
    End Sub
End Class
