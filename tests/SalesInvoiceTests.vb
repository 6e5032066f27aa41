''' <summary>What the sales tests share: the steps of the sales-type screens (f_sale, re_sale, ard) and the stock they leave.</summary>
Friend Module Selling
    ''' <summary>F2 opens the item picker (modal, or beside the screen in ard) for the typed code or name; Enter takes its first row.</summary>
    Sub PickF2(ByVal f As Form, ByVal box As Control, ByVal text As String)
        box.Text = text
        Dim take = Sub(k As kind_in)
                       k.ListView1.Items(0).Selected = True
                       Raise(k.ListView1, "OnKeyPress", New KeyPressEventArgs(ChrW(13)))
                   End Sub
        Answer(Sub() Key(f, Keys.F2), take)
        If Application.OpenForms.OfType(Of kind_in).Any Then take(Fm.kind_in)
    End Sub

    ''' <summary>A line: the item scanned (or picked, when not a barcode), count, discount % and price, then "add".</summary>
    Sub Sell(ByVal f As Form, ByVal item As String, ByVal count As String, Optional ByVal discount As String = Nothing, Optional ByVal price As String = Nothing)
        Dim c = Function(n As String) f.Controls.Find(n, True)(0)
        If item.Length >= 8 Then Scan(c("k_n_nom"), item) Else PickF2(f, c("k_n_nom"), item)
        c("countt").Text = count
        If price IsNot Nothing Then c("sale_p").Text = price
        If discount IsNot Nothing Then c("k_khasm0").Text = discount
        Answer(Sub() CType(c("Button1"), Button).PerformClick())
    End Sub

    ''' <summary>F5 on a line, the count (and price) changed in the edit dialog.</summary>
    Sub ChangeLine(ByVal f As Form, ByVal dg As DataGridView, ByVal row As Integer, ByVal count As String, Optional ByVal price As String = Nothing)
        dg.ClearSelection()
        dg.Rows(row).Selected = True
        Answer(Sub() Key(f, Keys.F5), Sub(d As edit_count)
                                          d.n_count.Text = count
                                          If price IsNot Nothing Then d.n_price.Text = price
                                          d.Button1.PerformClick()
                                      End Sub)
    End Sub

    ''' <summary>F8 on a line.</summary>
    Sub DropLine(ByVal f As Form, ByVal dg As DataGridView, ByVal row As Integer)
        dg.ClearSelection()
        dg.Rows(row).Selected = True
        Answer(Sub() Key(f, Keys.F8))
    End Sub

    ''' <summary>The sales list (all_f_sale) of one kind of document searched, its first document selected.</summary>
    Function FirstListed(ByVal kind As String) As all_f_sale
        Fm.g_mainform.تقريرتحليلالمبيعاتToolStripMenuItem.PerformClick()
        Dim l = CType(Fm.g_mainform.ActiveMdiChild, all_f_sale)
        l.g_kind0.EditValue = kind
        l.Button9.PerformClick()
        l.ListView1.Items(0).Selected = True
        Return l
    End Function

    ''' <summary>Stock of دفتر (10) and قلم (1) in the main store, as the stock view f_in shows it.</summary>
    Function MainStock() As String
        Return Vals("SELECT (SELECT raseed FROM f_in WHERE k_code='10' AND stor_name=N'المخزن الرئيسي'), (SELECT raseed FROM f_in WHERE k_code='1' AND stor_name=N'المخزن الرئيسي')")
    End Function
End Module

''' <summary>The sales invoice (f_sale) opened from the main menu, and its printouts.</summary>
Public Class SalesInvoiceTests
    Implements IDisposable

    Public Sub New()
        Seed()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        CloseAll()
    End Sub

    ''' <summary>3 قلم scanned (60 + 9 tax), 2 دفتر picked by code with 10 % off (90), 1 قلم picked by name (20 + 3 tax).</summary>
    Private Function ThreeLines() As f_sale
        Dim s = NewSale()
        Sell(s, "62811111", "3")
        Sell(s, "10", "2", "10")
        Sell(s, "قلم", "1")
        Return s
    End Function

    <Fact>
    Public Sub NewInvoiceTakesItemsByBarcodeCodeAndPickerAndMakesTheTotals()
        Dim s = NewSale()
        Assert.Equal({"new", "1", nakd, "الصندوق الرئيسي", "المخزن الرئيسي", "الصندوق الرئيسي"}, {s.hala.Text, s.fs_code.Text, s.ac_code0.Text, s.ac_name0.Text, s.stor_name.Text, s.box_name.Text})
        s.Close()
        s = ThreeLines()
        Assert.Equal("1 10 1", String.Join(" ", s.dg.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells("sf_k_code").Value)))
        Assert.Equal("3 20 0 60 9 69", Cells(s.dg, 0, "sf_count", "sf_sale", "sf_khasm_c", "sf_a_total", "sf_tax", "sf_total"))
        Assert.Equal("2 50 10 90 0 90", Cells(s.dg, 1, "sf_count", "sf_sale", "sf_khasm_c", "sf_a_total", "sf_tax", "sf_total"))
        Assert.Equal({"170.00", "12.00", "182.00", "6"}, {s.fs_total.Text, s.f_tax.Text, s.fs_safi_a.Text, s.unit_count.Text})
    End Sub

    <Fact>
    Public Sub LinesAreEditedWithF5AndDeletedWithF8()
        Dim s = ThreeLines()
        ChangeLine(s, s.dg, 0, "5", "18")
        Assert.Equal("5 90 13.5 103.5", Cells(s.dg, 0, "sf_count", "sf_a_total", "sf_tax", "sf_total"))
        DropLine(s, s.dg, 1)
        Assert.Equal(2, s.dg.RowCount)
        Assert.Equal({"110.00", "16.50", "126.50", "6"}, {s.fs_total.Text, s.f_tax.Text, s.fs_safi_a.Text, s.unit_count.Text})
    End Sub

    <Fact>
    Public Sub F9SavesThenF11ReprintsAndF10StartsTheNextInvoice()
        Dim s = ThreeLines()
        Assert.Equal({"تم حفظ الفاتورة بنجاح "}, Answer(Sub() Key(s, Keys.F9)))
        Assert.Equal({"view", "False"}, {s.hala.Text, s.Button1.Enabled.ToString})
        Assert.Equal("1 " & nakd & " 170 12 182 1-1-" & Now.Year & " " & Now.Year, Vals("SELECT fs_code, ac_code, fs_total, f_tax, fs_safi_a, id_ky, yr FROM f_sale"))
        Assert.Equal("3 6 182", Vals("SELECT count(*), sum(sf_count), sum(sf_total) FROM sf_sale"))
        Assert.Equal("98 96", MainStock())
        u_print_kind = "ورقة رول"
        Dim text = Printed(Sub() Key(s, Keys.F11))
        Assert.Contains("قلم | 3 | 20 | 69", text)
        Key(s, Keys.F10)
        Assert.Equal({"new", "2", "0", "True"}, {s.hala.Text, s.fs_code.Text, s.dg.RowCount.ToString, s.Button1.Enabled.ToString})
        Assert.Equal("1", Vals("SELECT count(*) FROM f_sale"))
    End Sub

    ''' <summary>The line of دفتر (2 at 50 less 10 %) as each layout prints it: the unit price after the discount is 45.</summary>
    <Theory>
    <InlineData("ورقة رول", "دفتر | 2 | 45 | 90")>
    <InlineData("ورقة رول2", "دفتر  | 2 | 45 | 90")>
    <InlineData("ورقة كاملة a4", "دفتر | 2 | 45 | 90 | 0 | 90")>
    <InlineData("طباعة نقطية A4-2", "10 | دفتر | حبة | 2 | 50 | 100 | 10 | 90")>
    <InlineData("فاتورة نطاق المملكة", "دفتر | 2 | 45 | 90 | 0 | 90")>
    Public Sub F12TakesThePaymentAndPrintsByTheUsersPrintKind(ByVal kind As String, ByVal line As String)
        u_print_kind = kind
        Dim s = ThreeLines()
        Dim text = Printed(Sub() Answer(Sub() Key(s, Keys.F12), Sub(f As f_sumery)
                                                                    f.pcash.Text = "250"
                                                                    f.cprint.Checked = True
                                                                    f.Button2.PerformClick()
                                                                End Sub))
        Assert.Equal("182 182 0 250 68", Vals("SELECT fs_safi_a, fs_madfo, fs_baki, pcash, back FROM f_sale"))
        Assert.Contains(line, text.Replace(vbCr, ""))
        Assert.Equal({"new", "2", "0"}, {s.hala.Text, s.fs_code.Text, s.dg.RowCount.ToString})
    End Sub

    <Fact>
    Public Sub CreditSaleToACustomerKeepsTheRemainingAmount()
        Dim s = NewSale()
        PickAccount(s.Button2, "علي")
        s.fs_pmethod.EditValue = "آجل"
        Sell(s, "62811111", "10")
        Answer(Sub() Key(s, Keys.F12), Sub(f As f_sumery)
                                           f.cash.Text = "100"
                                           f.cprint.Checked = False
                                           f.Button2.PerformClick()
                                       End Sub)
        Assert.Equal("20001 آجل 230 100 130", Vals("SELECT ac_code, fs_pmethod, fs_safi_a, fs_madfo, fs_baki FROM f_sale"))
        Assert.Equal({nakd, "نقدي"}, {s.ac_code0.Text, s.fs_pmethod.EditValue.ToString})
    End Sub

    <Fact>
    Public Sub EmptyInvoiceIsRefused()
        Dim s = NewSale()
        Assert.Equal({"لا يمكن حفظ فاتورة لا تحتوي على أصناف", "لا يمكن حفظ فاتورة لا تحتوي على أصناف"}, Answer(Sub()
                                                                                                                Key(s, Keys.F9)
                                                                                                                Key(s, Keys.F12)
                                                                                                            End Sub))
        Assert.Equal({"0", "new"}, {Vals("SELECT count(*) FROM f_sale"), s.hala.Text})
    End Sub

    <Fact>
    Public Sub SavedInvoiceOpensFromTheListAndIsChanged()
        Dim s = ThreeLines()
        Answer(Sub() Key(s, Keys.F9))
        s.Close()
        Fm.g_mainform.تقريرتحليلالمبيعاتToolStripMenuItem.PerformClick()
        Dim l = CType(Fm.g_mainform.ActiveMdiChild, all_f_sale)
        l.Button9.PerformClick()
        l.ListView1.Items(0).Selected = True
        Assert.Empty(Answer(Sub() l.Button2.PerformClick()))
        s = CType(Fm.g_mainform.ActiveMdiChild, f_sale)
        Assert.Equal({"edit", "1", "3", "182"}, {s.hala.Text, s.fs_code.Text, s.dg.RowCount.ToString, Val(s.fs_safi_a.Text).ToString})
        DropLine(s, s.dg, 2)
        Sell(s, "62822222", "1")
        Assert.Equal({"تم الحفظ بنجاح.."}, Answer(Sub() Key(s, Keys.F9)))
        Assert.Equal("1 209 9 admin", Vals("SELECT count(*), fs_safi_a, f_tax, user_mod FROM f_sale"))
        Assert.Equal("3 6 209", Vals("SELECT count(*), sum(sf_count), sum(sf_total) FROM sf_sale"))
        Assert.Equal("97 97", MainStock())
    End Sub

    ''' <summary>Scale labels "22", item code (2 digits), weight in grams (5 digits), check digit: one of دفتر (10), one of a code no item has.</summary>
    <Fact>
    Public Sub ScaleLabelSellsTheWeightOfItsItemAndALabelOfNoItemSellsNothing()
        u_miz_ok = True : u_miz_tall = 10 : u_miz_begn = "22" : u_miz_code = 2 : u_miz_wzn = 5
        Dim s = NewSale()
        Scan(s.k_n_nom, "2210012503")
        Assert.Equal({"10", "1.25"}, {s.k_n_nom0.Text, s.countt.Text})
        s.Button1.PerformClick()
        Answer(Sub() Scan(s.k_n_nom, "2277012503"))
        Assert.Equal({"", "1"}, {s.k_n_nom0.Text, s.dg.RowCount.ToString})
        u_miz_ok = False
    End Sub
End Class
