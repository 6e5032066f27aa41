''' <summary>The price offer (ard) opened from the main menu.</summary>
Public Class PriceOfferTests
    Implements IDisposable

    Public Sub New()
        Seed()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        CloseAll()
    End Sub

    ''' <summary>An offer to علي: 3 قلم scanned at 20 (60 + 9 tax), 2 دفتر picked and offered at 40 with 10 % off (72).</summary>
    Private Function TwoLines() As ard
        Fm.g_mainform.عرضأسعارToolStripMenuItem.PerformClick()
        Dim a = Fm.ard
        PickAccount(a.Button2, "علي")
        Sell(a, "62811111", "3")
        Sell(a, "دفتر", "2", "10", "40")
        Return a
    End Function

    <Fact>
    Public Sub NewOfferTakesItemsWithPricesAndDiscount()
        Dim a = TwoLines()
        Assert.Equal({"new", "1", "20001"}, {a.hala.Text, a.fs_code.Text, a.ac_code0.Text})
        Assert.Equal("1 3 20 0 60 9 69", Cells(a.dg, 0, "sf_k_code", "sf_count", "sf_sale", "sf_khasm_c", "sf_a_total", "sf_tax", "sf_total"))
        Assert.Equal("10 2 40 8 72 0 72", Cells(a.dg, 1, "sf_k_code", "sf_count", "sf_sale", "sf_khasm_c", "sf_a_total", "sf_tax", "sf_total"))
        Assert.Equal({"132", "9", "141", "5"}, {Val(a.fs_total.Text).ToString, Val(a.f_tax.Text).ToString, Val(a.fs_safi_a.Text).ToString, a.unit_count.Text})
    End Sub

    <Fact>
    Public Sub LinesAreEditedWithF5AndDeletedWithF8()
        Dim a = TwoLines()
        ChangeLine(a, a.dg, 0, "5")
        Assert.Equal("5 100 15 115", Cells(a.dg, 0, "sf_count", "sf_a_total", "sf_tax", "sf_total"))
        Assert.Equal({"172", "15", "187"}, {Val(a.fs_total.Text).ToString, Val(a.f_tax.Text).ToString, Val(a.fs_safi_a.Text).ToString})
        DropLine(a, a.dg, 1)
        Assert.Equal({"1", "100", "15", "115"}, {a.dg.RowCount.ToString, Val(a.fs_total.Text).ToString, Val(a.f_tax.Text).ToString, Val(a.fs_safi_a.Text).ToString})
    End Sub

    <Fact>
    Public Sub F9SavesTheOfferAndF11PrintsItOnRollAndA4()
        Dim a = TwoLines()
        a.hagz.Checked = True
        Assert.Equal({"تم حفظ الفاتورة بنجاح "}, Answer(Sub() Key(a, Keys.F9)))
        Assert.Equal({"view", "False"}, {a.hala.Text, a.Button1.Enabled.ToString})
        Assert.Equal("1 20001 132 9 141 True 1-1-" & Now.Year, Vals("SELECT fs_code, ac_code, fs_total, f_tax, fs_safi_a, hagz, id_ky FROM ard"))
        Assert.Equal("2 5 141", Vals("SELECT count(*), sum(sf_count), sum(sf_total) FROM sub_ard"))
        Assert.Equal("100 100", MainStock())
        ard_kind = "ورقة رول"
        Dim roll = Printed(Sub() Key(a, Keys.F11))
        Assert.Contains("قلم | 3 | 20 | 69", roll)
        ard_kind = "ورقة كاملة a4"
        Key(a, Keys.F11)
        Dim a4 = Preview("ard_a4")
        Assert.Contains("دفتر | 2 | 36 | 72 | 0 | 72", a4)
        Assert.Contains("20001 : علي", a4)
    End Sub

    <Fact>
    Public Sub SavedOfferReopensFromTheListAndIsChanged()
        Dim a = TwoLines()
        ard_kind = "ورقة رول"
        Printed(Sub() Answer(Sub() Key(a, Keys.F12)))
        Assert.Equal({"new", "2", "0"}, {a.hala.Text, a.fs_code.Text, a.dg.RowCount.ToString})
        a.Close()
        Dim l = FirstListed("عروض أسعار")
        Assert.Empty(Answer(Sub() l.Button2.PerformClick()))
        a = Fm.ard
        Assert.Equal({"edit", "1", "2"}, {a.hala.Text, a.fs_code.Text, a.dg.RowCount.ToString})
        ChangeLine(a, a.dg, 1, "4")
        DropLine(a, a.dg, 0)
        Sell(a, "62811111", "1")
        Assert.Equal({"تم الحفظ بنجاح.."}, Answer(Sub() Key(a, Keys.F9)))
        Assert.Equal("167 3 admin", Vals("SELECT fs_safi_a, f_tax, user_mod FROM ard"))
        Assert.Equal("2 5 167 32", Vals("SELECT count(*), sum(sf_count), sum(sf_total), sum(sf_reph) FROM sub_ard"))
    End Sub

    <Fact>
    Public Sub EmptyOfferIsRefused()
        Fm.g_mainform.عرضأسعارToolStripMenuItem.PerformClick()
        Assert.Equal({"لا يمكن حفظ فاتورة لا تحتوي على أصناف"}, Answer(Sub() Key(Fm.ard, Keys.F9)))
        Assert.Equal({"0", "new"}, {Vals("SELECT count(*) FROM ard"), Fm.ard.hala.Text})
    End Sub
End Class
