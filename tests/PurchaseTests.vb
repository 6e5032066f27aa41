''' <summary>What the purchase, return and list tests share: a supplier, two items written as the item card writes them, and the steps of the purchase screens.</summary>
Friend Module Goods
    ''' <summary>Logged in as admin (tax off); supplier مورد الورق (30001); items 20 مسطرة (barcode 62820001, price 15, cost 10, tax 15 %) and 21 ممحاة (62821002, price 5, cost 3, no tax), 50 of each in the main store.</summary>
    Sub SeedGoods()
        LogInAdmin()
        Exec("INSERT INTO acounts (ac_code, ac_name, ac_kind, tax) VALUES (@p0, @p1, @p2, 0)", "30001", "مورد الورق", "مورد")
        Item("20", "مسطرة", "62820001", 15, 10, 15)
        Item("21", "ممحاة", "62821002", 5, 3, 0)
        Fm.g_mainform.Show()
    End Sub

    Private Sub Item(ByVal code As String, ByVal name As String, ByVal barcode As String, ByVal price As Double, ByVal cost As Double, ByVal tax As Double)
        Exec("INSERT INTO kinds (k_code, k_name, k_kind1, k_kind2, k_kind3, k_kind4, kham01, k_tax_valu, tax) VALUES (@p0, @p1, '', '', '', '', '', @p2, @p3)", code, name, tax, tax > 0)
        Exec("INSERT INTO kinds_units (k_code, k_unit_nom, k_unit_name, k_unit_shad, k_unit_barcode, k_unit_price1, k_unit_price2, k_unit_price3, k_uint_puy, k_khasm, k_mainsale, k_unit_pasic, touch) VALUES (@p0, 1, @p1, 1, @p2, @p3, @p3, @p3, @p4, 0, 0, @p5, '0')", code, "حبة", barcode, price, cost, "نعم")
        Exec("INSERT INTO kinds_frist_r (k_code, k_unit_nom, k_unit_name, stor_id, stor_name, raseed, raseed_f, raseed_date, yr, branch_id, gor_id, gor_id_ky, lok, des) VALUES (@p0, 1, @p1, 1, @p2, 50, 'kinds', @p3, @p4, 1, 0, '', 0, '')", code, "حبة", "المخزن الرئيسي", Date.Today, curnt_year)
    End Sub

    Sub Exec(ByVal sql As String, ByVal ParamArray values() As Object)
        Using cn As New SqlConnection(Conn.ConnectionString), c As New SqlCommand(sql, cn)
            For i As Integer = 0 To values.Length - 1
                c.Parameters.AddWithValue("@p" & i, values(i))
            Next
            cn.Open()
            c.ExecuteNonQuery()
        End Using
    End Sub

    ''' <summary>Stock of items 20 and 21 (one store), as the stock view f_in shows it.</summary>
    Function Stock() As String
        Return Vals("SELECT (SELECT raseed FROM f_in WHERE k_code='20'), (SELECT raseed FROM f_in WHERE k_code='21')")
    End Function

    Function NewPurchase() As f_purch
        Fm.g_mainform.فاتورةمشترياتToolStripMenuItem.PerformClick()
        Return Fm.f_purch
    End Function

    ''' <summary>A supplier or customer button, answered by picking the account found by name from the account list.</summary>
    Sub PickAccount(ByVal button As Button, Optional ByVal name As String = "مورد الورق")
        Answer(Sub() button.PerformClick(), Sub(f As acount_in)
                                                f.s1.Text = name
                                                f.Button1.PerformClick()
                                            End Sub)
    End Sub

    ''' <summary>A scanned barcode: typed into the item box, which is then left.</summary>
    Sub Scan(ByVal box As Control, ByVal barcode As String)
        box.Text = barcode
        Raise(box, "OnLeave", EventArgs.Empty)
    End Sub

    ''' <summary>A code or name typed into the item box, Down opens the picker, Enter takes its first item.</summary>
    Sub Pick(ByVal box As Control, ByVal text As String)
        box.Text = text
        Key(box, Keys.Down)
        Raise(Fm.kind_in.ListView1, "OnKeyPress", New KeyPressEventArgs(ChrW(13)))
    End Sub

    ''' <summary>Typed into a box and left, as the user tabs through the line fields.</summary>
    Sub TypeIn(ByVal box As Control, ByVal text As String)
        box.Text = text
        Raise(box, "OnLeave", EventArgs.Empty)
    End Sub

    ''' <summary>A purchase saved with F9; lines "code count cost", picked from the list.</summary>
    Sub SavePurchase(ByVal day As Date, ByVal supplier As String, ByVal ParamArray lines() As String)
        Dim p = NewPurchase()
        PickAccount(p.Button2, supplier)
        For Each l In lines
            Dim v = l.Split(" "c)
            Pick(p.k_n_nom, v(0))
            p.countt.Text = v(1)
            p.sale_p.Text = v(2)
            p.Button1.PerformClick()
        Next
        p.s_date.EditValue = day
        Answer(Sub() Key(p, Keys.F9))
        p.Close()
    End Sub

    ''' <summary>What the action printed on standard output (the reports' Print).</summary>
    Function Printed(ByVal action As Action) As String
        Dim out As New IO.StringWriter, old = Console.Out
        Console.SetOut(out)
        Try
            action()
        Finally
            Console.SetOut(old)
        End Try
        Return out.ToString
    End Function

    ''' <summary>The text of the open preview window of a report.</summary>
    Function Preview(ByVal report As String) As String
        Dim f = Application.OpenForms.Cast(Of Form).Last(Function(x) x.Text = report)
        Return String.Join(vbLf, f.Controls.OfType(Of TextBox).First.Lines)
    End Function

    Function Cells(ByVal dg As DataGridView, ByVal row As Integer, ByVal ParamArray names() As String) As String
        Return String.Join(" ", names.Select(Function(n) Val(dg.Rows(row).Cells(n).Value).ToString))
    End Function
End Module

''' <summary>The purchase invoice (f_purch) opened from the main menu.</summary>
Public Class PurchaseTests
    Implements IDisposable

    Public Sub New()
        SeedGoods()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        CloseAll()
    End Sub

    <Fact>
    Public Sub SupplierAndLinesByBarcodeAndPickerMakeTheTotals()
        Dim p = NewPurchase()
        Assert.Equal({"new", "1", "المخزن الرئيسي"}, {p.hala.Text, p.fs_code.Text, p.stor_name.Text})
        PickAccount(p.Button2)
        Assert.Equal("30001 مورد الورق", p.ac_code0.Text & " " & p.ac_name0.Text)
        Scan(p.k_n_nom, "62820001")
        Assert.Equal("20 مسطرة", p.k_n_nom0.Text & " " & p.k_name0.Text)
        p.countt.Text = "4" : p.sale_p.Text = "9" : p.pu_k.Text = "1"
        p.Button1.PerformClick()
        Pick(p.k_n_nom, "ممحاة")
        Assert.Equal("21 3 5", p.k_n_nom0.Text & " " & p.sale_p.Text & " " & p.sale_p2.Text)
        p.countt.Text = "10"
        p.Button1.PerformClick()
        Assert.Equal("4 9 4 32 8", Cells(p.dg, 0, "sf_count", "sf_sale", "sf_khasm_c", "sf_total", "sf_cost"))
        Assert.Equal("10 3 0 30 3", Cells(p.dg, 1, "sf_count", "sf_sale", "sf_khasm_c", "sf_total", "sf_cost"))
        Assert.Equal({"62.00", "62.00", "14"}, {p.fs_total.Text, p.fs_safi_a.Text, p.unit_count.Text})
    End Sub

    <Fact>
    Public Sub WithTaxOnEachLineIsTaxedOnItsNetAfterDiscount()
        tax_ok0 = True
        Dim p = NewPurchase()
        PickAccount(p.Button2)
        Scan(p.k_n_nom, "62820001")
        TypeIn(p.countt, "4") : TypeIn(p.sale_p, "9") : TypeIn(p.pu_k, "1")
        Assert.Equal("4.8", p.pu_tax.Text)
        p.Button1.PerformClick()
        Assert.Equal("32 4.8 36.8", Cells(p.dg, 0, "sf_a_total", "sf_tax", "sf_total"))
        Answer(Sub() Key(p, Keys.F9))
        Assert.Equal("32 4.8 36.8", Vals("SELECT fs_total, f_tax, fs_safi_a FROM f_purch"))
    End Sub

    <Fact>
    Public Sub LinesAreEditedWithF5AndDeletedWithF8()
        Dim p = NewPurchase()
        Assert.Equal({"اختر صنف للتعديل عليه", "اختر صنف لحذفه"}, Answer(Sub()
                                                                          Key(p, Keys.F5)
                                                                          Key(p, Keys.F8)
                                                                      End Sub))
        Pick(p.k_n_nom, "مسطرة") : p.countt.Text = "4" : p.Button1.PerformClick()
        Pick(p.k_n_nom, "ممحاة") : p.countt.Text = "10" : p.Button1.PerformClick()
        p.dg.Rows(0).Selected = True
        Answer(Sub() Key(p, Keys.F5), Sub(f As edit_count)
                                          f.n_count.Text = "6"
                                          f.n_price.Text = "8"
                                          f.Button1.PerformClick()
                                      End Sub)
        Assert.Equal("6 8 48 8", Cells(p.dg, 0, "sf_count", "sf_sale", "sf_total", "sf_cost"))
        Assert.Equal("78.00", p.fs_total.Text)
        p.dg.ClearSelection()
        p.dg.Rows(1).Selected = True
        Key(p, Keys.F8)
        Assert.Equal(1, p.dg.RowCount)
        Assert.Equal({"48.00", "48.00", "6"}, {p.fs_total.Text, p.fs_safi_a.Text, p.unit_count.Text})
    End Sub

    <Fact>
    Public Sub F9SavesTheInvoiceAndTheStockViewShowsTheGoodsIn()
        Dim p = NewPurchase()
        PickAccount(p.Button2)
        Pick(p.k_n_nom, "مسطرة") : p.countt.Text = "4" : p.sale_p.Text = "9" : p.Button1.PerformClick()
        Scan(p.k_n_nom, "62821002") : p.countt.Text = "10" : p.sale_p.Text = "3" : p.Button1.PerformClick()
        Assert.Equal({"تم حفظ الفاتورة بنجاح "}, Answer(Sub() Key(p, Keys.F9)))
        Assert.Equal("view", p.hala.Text)
        Assert.False(p.Button2.Enabled)
        Assert.Equal("1 30001 مورد الورق 66 66 المخزن الرئيسي admin 1-1-" & Now.Year & " " & Now.Year & " 14",
                     Vals("SELECT fs_code, ac_code, ac_name, fs_total, fs_safi_a, stor_name, user_add, id_ky, yr, unit_count FROM f_purch"))
        Assert.Equal("2 14 66", Vals("SELECT count(*), sum(sf_count), sum(sf_total) FROM sub_purch WHERE id_ky='1-1-" & Now.Year & "'"))
        Assert.Equal("54 60", Stock())
    End Sub

    <Fact>
    Public Sub F12TakesThePaymentPrintsAndStartsTheNextInvoice()
        Dim p = NewPurchase()
        PickAccount(p.Button2)
        Pick(p.k_n_nom, "مسطرة") : p.countt.Text = "5" : p.sale_p.Text = "8" : p.Button1.PerformClick()
        Dim shown As String = Nothing
        Answer(Sub() Key(p, Keys.F12), Sub(f As f_sumery)
                                           shown = f.fs_safi_a.Text
                                           f.cash.Text = "40"
                                           f.cprint.Checked = True
                                           f.Button2.PerformClick()
                                       End Sub)
        Assert.Equal("40.00", shown)
        Assert.Equal("40 40 40 0", Vals("SELECT fs_safi_a, cash, fs_madfo, fs_baki FROM f_purch"))
        Dim a4 = Preview("f_purch_a4")
        Assert.Contains("رقم الفاتورة | 1", a4)
        Assert.Contains("مسطرة | 5 | 8 | 40 | 0 | 40", a4)
        Assert.Equal({"new", "2", "0"}, {p.hala.Text, p.fs_code.Text, p.dg.RowCount.ToString})
    End Sub

    <Fact>
    Public Sub EmptyInvoiceIsRefused()
        Dim p = NewPurchase()
        Assert.Equal({"لا يمكن حفظ فاتورة لا تحتوي على أصناف", "لا يمكن حفظ فاتورة لا تحتوي على أصناف"}, Answer(Sub()
                                                                                                                Key(p, Keys.F9)
                                                                                                                Key(p, Keys.F12)
                                                                                                            End Sub))
        Assert.Equal("0", Vals("SELECT count(*) FROM f_purch"))
        Assert.Equal("new", p.hala.Text)
    End Sub

    <Fact>
    Public Sub LastCostAndCardSalePriceFollowThePurchase()
        Dim p = NewPurchase()
        PickAccount(p.Button2)
        Pick(p.k_n_nom, "مسطرة")
        p.countt.Text = "5" : p.sale_p.Text = "9" : p.pu_k.Text = "1" : p.sale_p2.Text = "17"
        p.Button1.PerformClick()
        Assert.True(p.Toggo.Visible)
        p.Toggo.IsOn = False
        Answer(Sub() Key(p, Keys.F9))
        Assert.Equal("17", Vals("SELECT k_unit_price1 FROM kinds_units WHERE k_code='20'"))
        Key(p, Keys.F10)
        Pick(p.k_n_nom, "مسطرة")
        Key(p, Keys.F3)
        Assert.Equal({"17", "10", "8", "8"}, {Fm.memo.a2.Text, Fm.memo.a6.Text, Fm.memo.a7.Text, Fm.memo.a8.Text})
        Assert.Equal("55", Fm.memo.List1.Items(0).SubItems(1).Text)
    End Sub

    <Fact>
    Public Sub SavedPurchaseOpensFromTheListAndIsChanged()
        SavePurchase(Date.Today, "مورد الورق", "20 4 9", "21 10 3")
        Fm.g_mainform.تقريرتحليلالمشترياتToolStripMenuItem.PerformClick()
        Dim l = CType(Fm.g_mainform.ActiveMdiChild, all_f_purch)
        l.Button9.PerformClick()
        l.ListView1.Items(0).Selected = True
        Assert.Empty(Answer(Sub() l.Button2.PerformClick()))
        Dim p = Fm.f_purch
        Assert.Equal({"edit", "1", "2", "66"}, {p.hala.Text, p.fs_code.Text, p.dg.RowCount.ToString, p.fs_total.Text})
        p.dg.Rows(0).Selected = True
        Answer(Sub() Key(p, Keys.F5), Sub(f As edit_count)
                                          f.n_count.Text = "6"
                                          f.Button1.PerformClick()
                                      End Sub)
        p.dg.ClearSelection()
        p.dg.Rows(1).Selected = True
        Key(p, Keys.F8)
        Pick(p.k_n_nom, "ممحاة") : p.countt.Text = "2" : p.sale_p.Text = "3" : p.Button1.PerformClick()
        Assert.Equal({"تم حفظ الفاتورة بنجاح "}, Answer(Sub() Key(p, Keys.F9)))
        Assert.Equal("60 60 admin", Vals("SELECT fs_total, fs_safi_a, user_mod FROM f_purch"))
        Assert.Equal("2 8 60", Vals("SELECT count(*), sum(sf_count), sum(sf_total) FROM sub_purch"))
        Assert.Equal("56 52", Stock())
        ' New, then the invoice opened into the same screen again, as the journal opens an entry's document.
        Answer(Sub() p.Button6.PerformClick())
        p.id_ky.Text = "1-1-" & Now.Year : p.hala.Text = "view"
        Answer(Sub() p.t_Open_f_purch())
        Assert.Equal(2, p.dg.RowCount)
    End Sub

    ''' <summary>Item 2 قلم (code inside 20 and 21) bought free: its own description, and a discount percent of 0.</summary>
    <Fact>
    Public Sub FreeLineOfAnItemWhoseCodeIsInsideAnotherTakesItsOwnDescriptionAndNoDiscountPercent()
        Exec("INSERT INTO kinds (k_code, k_name, k_kind1, k_kind2, k_kind3, k_kind4, kham01, k_tax_valu, tax) VALUES ('2', @p0, '', '', '', '', '', 0, 0)", "قلم")
        Exec("INSERT INTO kinds_units (k_code, k_unit_nom, k_unit_name, k_unit_shad, k_unit_barcode, k_unit_price1, k_unit_price2, k_unit_price3, k_uint_puy, k_khasm, k_mainsale, k_unit_pasic, touch) VALUES ('2', 1, @p0, 1, '62802003', 4, 4, 4, 2, 0, 0, @p1, '0')", "حبة", "نعم")
        Exec("UPDATE kinds SET wasf=k_name")
        Dim p = NewPurchase()
        PickAccount(p.Button2)
        Scan(p.k_n_nom, "62802003")
        p.countt.Text = "3" : p.sale_p.Text = "0"
        p.Button1.PerformClick()
        Assert.Equal("قلم 0", p.dg.Rows(0).Cells("wasf").Value & " " & CDbl(p.dg.Rows(0).Cells("sf_khasm_p").Value))
        Answer(Sub() Key(p, Keys.F9))
        Assert.Equal("قلم 0", Vals("SELECT wasf, sf_khasm_p FROM sub_purch"))
    End Sub
End Class
