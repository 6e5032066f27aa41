''' <summary>The item picker (kind_in) of the document screens, item units (n_units) and the quick item (sim_kind).</summary>
Public Class ItemPickerTests
    Implements IDisposable

    Public Sub New()
        Seed()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        CloseAll()
    End Sub

    ''' <summary>F2 in a sales invoice: the modal picker's rows (code, name, stock in the invoice's store); the first is picked.</summary>
    Private Function Listed(ByVal s As f_sale, ByVal search As String) As String()
        Dim rows() As String = Nothing
        s.k_n_nom.Text = search
        Answer(Sub() Key(s, Keys.F2), Sub(k As kind_in)
                                          rows = k.ListView1.Items.Cast(Of ListViewItem).Select(Function(i) i.SubItems(1).Text & " " & i.SubItems(2).Text & " " & i.SubItems(4).Text).ToArray()
                                          If rows.Length > 0 Then Raise(k.ListView1, "OnKeyPress", New KeyPressEventArgs(ChrW(13))) Else k.Button5.PerformClick()
                                      End Sub)
        Return rows
    End Function

    ''' <summary>The modeless picker a screen opened (F2, or an unknown barcode): the row of that code is double-clicked.</summary>
    Private Sub PickInPopup(ByVal code As String)
        Dim lv = Fm.kind_in.ListView1
        lv.Items.Cast(Of ListViewItem).First(Function(i) i.SubItems(1).Text = code).Selected = True
        Raise(lv, "OnDoubleClick", EventArgs.Empty)
    End Sub

    <Fact>
    Public Sub FindsItemsByNameCodeAndBarcodeWithTheStockOfTheStore()
        Dim s = NewSale()
        Assert.Equal({"1 قلم 100"}, Listed(s, "قلم"))
        Assert.Equal("1", s.k_n_nom0.Text)
        Assert.Equal({"10 دفتر 100"}, Listed(s, "10"))
        s.stor_name.Text = "المخزن الفرعي"
        Assert.Equal({"10 دفتر 5", "1 قلم 5"}, Listed(s, "1"))
        Answer(Sub() AddLine(s, "62811111", 1))
        Assert.Equal("1 قلم", s.dg.Rows(0).Cells("sf_k_code").Value & " " & s.dg.Rows(0).Cells("sf_k_name").Value)
    End Sub

    <Fact>
    Public Sub PickFromTheUnknownBarcodePopupReachesTheInvoiceShownAtItsPriceTier()
        Dim s = NewSale()
        s.sale_price.SelectedIndex = 1
        s.k_n_nom.Text = "99999999"
        Answer(Sub() Raise(s.k_n_nom, "OnLeave", EventArgs.Empty), Sub(m As msgbox_3) m.Button1.PerformClick())
        s.k_n_nom.Text = "قلم"
        Raise(s.k_n_nom, "OnKeyUp", New KeyEventArgs(Keys.M))
        PickInPopup("1")
        s.countt.Text = "1"
        Answer(Sub() s.Button1.PerformClick())
        Assert.Equal("1 18", s.dg.Rows(0).Cells("sf_k_code").Value & " " & s.dg.Rows(0).Cells("sf_sale").Value)
    End Sub

    <Fact>
    Public Sub PickIntoAPurchaseTakesTheItemsCost()
        Fm.g_mainform.فاتورةمشترياتToolStripMenuItem.PerformClick()
        Dim p = Fm.f_purch
        p.k_n_nom.Text = "قلم"
        Key(p, Keys.F2)
        PickInPopup("1")
        Assert.Equal({"1", "12", "20"}, {p.k_n_nom0.Text, p.sale_p.Text, p.sale_p2.Text})
    End Sub

    <Fact>
    Public Sub PickIntoAStockCountTakesTheCostAndTheStockOfItsStore()
        Fm.g_mainform.الجردToolStripMenuItem.PerformClick()
        Dim g = Fm.gard
        g.k_n_nom.Text = "قلم"
        Key(g, Keys.F2)
        PickInPopup("1")
        Assert.Equal({"1", "12", "100"}, {g.k_n_nom0.Text, g.sale_p.Text, Val(g.s_raseed.Text).ToString})
    End Sub

    ''' <summary>The item card of item 1, opened by a double-click in the items list.</summary>
    Private Sub OpenItemOne()
        Fm.g_mainform.البضاعةالأصنافToolStripMenuItem.PerformClick()
        Dim list = CType(Fm.g_mainform.ActiveMdiChild, all_kinds)
        list.dg.CurrentCell = list.dg.Rows.Cast(Of DataGridViewRow).First(Function(r) r.Cells(0).Value.ToString = "1").Cells(0)
        Raise(list.dg, "OnDoubleClick", EventArgs.Empty)
    End Sub

    <Fact>
    Public Sub UnitWithBarcodeAndPriceIsAddedToAnItem()
        OpenItemOne()
        Answer(Sub() Fm.kinds.Button1.PerformClick(), Sub(n As n_units)
                                                          n.k_unit_name.Text = "علبة"
                                                          n.k_unit_shad.Text = "12"
                                                          n.k_unit_price1.Text = "200"
                                                          n.Button13.PerformClick()
                                                          Fm.ad_parcode.new_p.Text = "62833333"
                                                          Fm.ad_parcode.Button1.PerformClick()
                                                          Fm.ad_parcode.Button2.PerformClick()
                                                          n.Button2.PerformClick()
                                                      End Sub)
        Answer(Sub() Fm.kinds.Button3.PerformClick())
        Assert.Equal("2 12 62833333 200", Vals("SELECT k_unit_nom, k_unit_shad, k_unit_barcode, k_unit_price1 FROM kinds_units WHERE k_unit_name=N'علبة'"))
    End Sub

    <Fact>
    Public Sub EditedUnitPriceIsSavedWithTheItem()
        OpenItemOne()
        Fm.kinds.dg1.Rows(0).Selected = True
        Answer(Sub() Fm.kinds.Button2.PerformClick(), Sub(n As n_units)
                                                          n.k_unit_price1.Text = "2.75"
                                                          n.Button2.PerformClick()
                                                      End Sub)
        Answer(Sub() Fm.kinds.Button3.PerformClick())
        Assert.Equal("2.75", Vals("SELECT k_unit_price1 FROM kinds_units WHERE k_code='1'"))
    End Sub

    <Fact>
    Public Sub QuickItemFromAnUnknownBarcodeIsListedInThePickerAndPicked()
        Dim s = NewSale()
        s.k_n_nom.Text = "62844444"
        Answer(Sub() Raise(s.k_n_nom, "OnLeave", EventArgs.Empty), Sub(m As msgbox_3) m.Button1.PerformClick())
        Assert.Empty(Fm.kind_in.ListView1.Items)
        Key(Fm.kind_in, Keys.F2)
        Fm.new_kind.Button1.PerformClick()
        Dim q = Fm.sim_kind
        Assert.Equal("62844444", q.k_unit_barcode.Text)
        q.k_name.Text = "مسطرة"
        q.k_unit_price1.Text = "7"
        Dim beside = Function(l As Label) q.Controls.OfType(Of TextBox).OrderBy(Function(t) Math.Abs(t.Top - l.Top)).First
        beside(q.lbl2).Text = "6" : beside(q.lbl3).Text = "5"
        q.k_uint_puy.Text = "4"
        Assert.Equal({"تم حفظ الصنف بنجاح "}, Answer(Sub() q.Button2.PerformClick()))
        Assert.Equal("7 6 5", Vals("SELECT k_unit_price1, k_unit_price2, k_unit_price3 FROM kinds_units WHERE k_code='11'"))
        PickInPopup("11")
        Assert.Equal({"مسطرة", "7"}, {s.k_name0.Text, s.sale_p.Text})
    End Sub
End Class
