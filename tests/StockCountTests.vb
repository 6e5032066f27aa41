''' <summary>What the stock tests share: two stores and three items written as the item card writes them, the stock view read back.</summary>
Friend Module Stores
    Public Const Main As String = "المخزن الرئيسي", Second As String = "المخزن الفرعي"

    ''' <summary>Logged in as admin; store المخزن الفرعي; items 30 سكر (barcode 628300011, cost 8, 40 in the main store), 31 دقيق (628310022, cost 4, 25 in the main store) and 32 كعك (628320033, never moved).</summary>
    Sub SeedStores()
        LogInAdmin()
        Exec("INSERT INTO stors (stor_id, stor_name) VALUES (2, @p0)", Second)
        For Each v In {New Object() {"30", "سكر", "628300011", 12, 8, 40}, New Object() {"31", "دقيق", "628310022", 6, 4, 25}, New Object() {"32", "كعك", "628320033", 30, 0, 0}}
            Exec("INSERT INTO kinds (k_code, k_name, k_kind1, k_kind2, k_kind3, k_kind4, kham01, k_tax_valu, tax) VALUES (@p0, @p1, '', '', '', '', '', 0, 0)", v(0), v(1))
            Exec("INSERT INTO kinds_units (k_code, k_unit_nom, k_unit_name, k_unit_shad, k_unit_barcode, k_unit_price1, k_unit_price2, k_unit_price3, k_uint_puy, k_khasm, k_mainsale, k_unit_pasic, touch) VALUES (@p0, 1, @p1, 1, @p2, @p3, @p3, @p3, @p4, 0, 0, @p5, '0')", v(0), "حبة", v(2), v(3), v(4), "نعم")
            Exec("INSERT INTO kinds_frist_r (k_code, k_unit_nom, k_unit_name, stor_id, stor_name, raseed, raseed_f, raseed_date, yr, branch_id, gor_id, gor_id_ky, lok, des) VALUES (@p0, 1, @p1, 1, @p2, @p4, 'kinds', @p5, @p6, @p7, 0, '', 0, ''), (@p0, 1, @p1, 2, @p3, 0, 'kinds', @p5, @p6, @p7, 0, '', 0, '')", v(0), "حبة", Main, Second, v(5), Date.Today, curnt_year, c_Branch_Id)
        Next
        Fm.g_mainform.Show()
    End Sub

    ''' <summary>Item K33 ملح, coded with letters, with the 8-digit barcode 62833004.</summary>
    Sub SeedLetterCodedItem()
        Exec("INSERT INTO kinds (k_code, k_name, k_kind1, k_kind2, k_kind3, k_kind4, kham01, k_tax_valu, tax) VALUES ('K33', @p0, '', '', '', '', '', 0, 0)", "ملح")
        Exec("INSERT INTO kinds_units (k_code, k_unit_nom, k_unit_name, k_unit_shad, k_unit_barcode, k_unit_price1, k_unit_price2, k_unit_price3, k_uint_puy, k_khasm, k_mainsale, k_unit_pasic, touch) VALUES ('K33', 1, @p0, 1, '62833004', 2, 2, 2, 1, 0, 0, @p1, '0')", "حبة", "نعم")
    End Sub

    ''' <summary>An item's stock in the main and the second store, as the stock view f_in_2 shows it.</summary>
    Function Balances(ByVal code As String) As String
        Return Vals(String.Format("SELECT (SELECT ISNULL(SUM(raseed), 0) FROM f_in_2 WHERE k_code='{0}' AND stor_name=N'{1}'), (SELECT ISNULL(SUM(raseed), 0) FROM f_in_2 WHERE k_code='{0}' AND stor_name=N'{2}')", code, Main, Second))
    End Function

    ''' <summary>The stock screens closed with their close button (a reopened one does not close otherwise: its empty fs_khasm_p fails validation), then every form.</summary>
    Sub CloseStock()
        For Each f In Application.OpenForms.Cast(Of Form).Where(Function(x) TypeOf x Is gard OrElse TypeOf x Is tas OrElse TypeOf x Is stor_trans OrElse TypeOf x Is entag).ToList()
            CType(f.Controls.Find("Button10", True)(0), Button).PerformClick()
        Next
        CloseAll()
    End Sub

    ''' <summary>A line scanned by barcode with its count and added (Button1).</summary>
    Sub ScanLine(ByVal box As Control, ByVal count As Control, ByVal add As Button, ByVal barcode As String, ByVal n As Double)
        Scan(box, barcode)
        count.Text = n.ToString
        add.PerformClick()
    End Sub
End Module

''' <summary>The stock count (gard, الجرد) and the goods settlement (tas, تسوية الجرد), opened from the main menu.</summary>
Public Class StockCountTests
    Implements IDisposable

    Public Sub New()
        SeedStores()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        CloseStock()
    End Sub

    Private Function NewCount() As gard
        Fm.g_mainform.الجردToolStripMenuItem.PerformClick()
        Return Fm.gard
    End Function

    Private Function NewSettlement() As tas
        Fm.g_mainform.تسويةالجردToolStripMenuItem.PerformClick()
        Return Fm.tas
    End Function

    <Fact>
    Public Sub CountAgainstTheBookStockIsSavedPrintedAndTheStockFollows()
        repet = True
        Dim g = NewCount()
        Assert.Equal({"new", "1", Main}, {g.hala.Text, g.fs_code.Text, g.stor_name.Text})
        Scan(g.k_n_nom, "628300011")
        Assert.Equal({"30", "40", "8"}, {g.k_n_nom0.Text, Val(g.s_raseed.Text).ToString, g.sale_p.Text})
        g.countt.Text = "30" : g.Button1.PerformClick()
        ScanLine(g.k_n_nom, g.countt, g.Button1, "628310022", 27)
        ScanLine(g.k_n_nom, g.countt, g.Button1, "628300011", 7)
        Assert.Equal(2, g.dg.RowCount)
        Assert.Equal("40 37 -3 8 -24 296", Cells(g.dg, 0, "sf_raseed", "sf_count", "added", "sf_cost", "sf_total", "sf_total_rel"))
        Assert.Equal({"-16.00", "404.00", "64"}, {g.fs_total.Text, g.fs_safi.Text, g.unit_count.Text})
        g.gard_kind.SelectedIndex = 0
        Assert.Equal({"تم حفظ الجرد بنجاح "}, Answer(Sub() Key(g, Keys.F9)))
        Assert.Equal({"edit", "False"}, {g.hala.Text, g.Button1.Enabled.ToString})
        Assert.Equal("1 المخزن الرئيسي جرد افتتاحي بضاعة -16 404 admin 1-1-" & Now.Year, Vals("SELECT fs_code, stor_name, gard_kind, fs_total, fs_safi, user_add, id_ky FROM gard"))
        Assert.Equal("2 -1 -16 404", Vals("SELECT count(*), sum(added), sum(sf_total), sum(sf_total_rel) FROM sub_gard"))
        Assert.Equal({"37 0", "27 0"}, {Balances("30"), Balances("31")})
        Key(g, Keys.F11)
        Dim a4 = Preview("gard_a4")
        Assert.Contains("سكر | حبة | 40 | 37 | -3 | 8 | -24", a4)
        Assert.Contains("الإجمالي | 65 | 64 | -1 | -16", a4)
    End Sub

    <Fact>
    Public Sub SavedCountIsReopenedALineDeletedAndANeverMovedItemCounted()
        Dim g = NewCount()
        ScanLine(g.k_n_nom, g.countt, g.Button1, "628300011", 37)
        g.gard_kind.SelectedIndex = 0
        Answer(Sub() Key(g, Keys.F9))
        g.Button10.PerformClick()
        SQLstr_gard = "SELECT * FROM gard WHERE id_ky='1-1-" & Now.Year & "'"
        SQLstr_sub_gard = "SELECT * FROM sub_gard WHERE id_ky='1-1-" & Now.Year & "'"
        g = Fm.gard
        g.hala.Text = "edit" : g.MdiParent = Fm.g_mainform : g.Show() : g.t_Open_gard()
        Assert.Equal({"1", "1", "-24"}, {g.fs_code.Text, g.dg.RowCount.ToString, Val(g.fs_total.Text).ToString})
        Scan(g.k_n_nom, "628320033")
        Assert.Equal({"32", "0"}, {g.k_n_nom0.Text, Val(g.s_raseed.Text).ToString})
        g.countt.Text = "5" : g.Button1.PerformClick()
        g.dg.ClearSelection() : g.dg.Rows(0).Selected = True : Key(g, Keys.F8)
        Assert.Equal({"تم حفظ الجرد بنجاح "}, Answer(Sub() Key(g, Keys.F9)))
        Assert.Equal("1 5", Vals("SELECT count(*), sum(added) FROM sub_gard"))
        Assert.Equal({"40 0", "5 0"}, {Balances("30"), Balances("32")})
    End Sub

    <Fact>
    Public Sub WeightedAverageCostCoversTheBookStockFromTheNewestPurchases()
        Sql("UPDATE prop SET g_cost='3'")
        For Each p In {New Object() {"1", Date.Today.AddDays(-1), 10, 5}, New Object() {"2", Date.Today, 20, 4}}
            Sql("INSERT INTO f_purch (fs_code, fs_date, stor_name, yr, branch_id, id_ky) VALUES (@p0, @p1, @p4, @p5, 1, @p0)", p(0), p(1), p(2), p(3), Main, curnt_year)
            Sql("INSERT INTO sub_purch (id_ky, sf_k_code, sf_k_unit_name, sf_count, sf_cost) VALUES (@p0, '31', @p1, @p2, @p3)", p(0), "حبة", p(2), p(3))
        Next
        Dim g = NewCount()
        Scan(g.k_n_nom, "628310022")
        Assert.Equal({"55", "4.33"}, {Val(g.s_raseed.Text).ToString, g.sale_p.Text})
    End Sub

    <Fact>
    Public Sub SettlementAddsAndRemovesStockAndIsPrinted()
        repet = True
        Dim t = NewSettlement()
        SeedLetterCodedItem()
        Scan(t.k_n_nom, "62833004")
        Assert.Equal("K33", t.k_n_nom0.Text)
        ScanLine(t.k_n_nom, t.countt, t.Button1, "628300011", 2)
        ScanLine(t.k_n_nom, t.countt, t.Button1, "628310022", -3)
        ScanLine(t.k_n_nom, t.countt, t.Button1, "628300011", 1)
        Assert.Equal(2, t.dg.RowCount)
        Assert.Equal("3 8 24", Cells(t.dg, 0, "sf_count", "sf_cost", "sf_total"))
        v_chk2 = True
        Dim shown = ""
        Scan(t.k_n_nom, "628300011") : t.countt.Text = ""
        Answer(Sub() t.Button1.PerformClick(), Sub(f As kind_prop)
                                                   shown = f.Lbl1.Text
                                                   f.Button1.PerformClick()
                                               End Sub)
        Assert.Equal("سكر 3 8 24", shown & " " & Cells(t.dg, 0, "sf_count", "sf_cost", "sf_total"))
        Assert.Equal({"12.00", "0"}, {t.fs_total.Text, t.unit_count.Text})
        Assert.Equal({"تم حفظ الكشف بنجاح "}, Answer(Sub() Key(t, Keys.F9)))
        Assert.Equal("1 المخزن الرئيسي 12 admin", Vals("SELECT fs_code, stor_name, fs_total, user_add FROM tas"))
        Assert.Equal({"37 0", "28 0"}, {Balances("30"), Balances("31")})
        Key(t, Keys.F11)
        Dim a4 = Preview("tas_a4")
        Assert.Contains("دقيق | حبة | 25 | -3 | 4 | -12", a4)
        Assert.Contains("الإجمالي | 65 | 0 | 12", a4)
    End Sub

    <Fact>
    Public Sub SavedSettlementIsReopenedAndALineDeletedAndOneAdded()
        Dim t = NewSettlement()
        ScanLine(t.k_n_nom, t.countt, t.Button1, "628300011", 2)
        Answer(Sub() Key(t, Keys.F9))
        t.Button10.PerformClick()
        SQLstr_tas = "SELECT * FROM tas WHERE id_ky='1-1-" & Now.Year & "'"
        SQLstr_sub_tas = "SELECT * FROM sub_tas WHERE id_ky='1-1-" & Now.Year & "'"
        t = Fm.tas
        t.hala.Text = "edit" : t.MdiParent = Fm.g_mainform : t.Show() : t.t_Open_tas()
        Assert.Equal(1, t.dg.RowCount)
        ScanLine(t.k_n_nom, t.countt, t.Button1, "628310022", 5)
        t.dg.Rows(0).Selected = True : Key(t, Keys.F8)
        Assert.Equal({"تم حفظ الكشف بنجاح "}, Answer(Sub() Key(t, Keys.F9)))
        Assert.Equal("1 5 20", Vals("SELECT count(*), sum(sf_count), sum(sf_total) FROM sub_tas"))
        Assert.Equal({"40 0", "20 0"}, {Balances("30"), Balances("31")})
    End Sub

    <Fact>
    Public Sub EmptyCountAndSettlementAreRefused()
        Dim g = NewCount()
        Assert.Equal({"يجب اختيار اسم المخزن ونوع الجرد قبل الحفظ"}, Answer(Sub() Key(g, Keys.F9)))
        g.gard_kind.SelectedIndex = 0
        Assert.Equal({"لا يمكن حفظ جرد لا تحتوي على أصناف"}, Answer(Sub() Key(g, Keys.F9)))
        Dim t = NewSettlement()
        Assert.Equal({"لا يمكن حفظ كشف لا تحتوي على أصناف"}, Answer(Sub() Key(t, Keys.F9)))
        Assert.Equal({"new", "new", "0", "0"}, {g.hala.Text, t.hala.Text, Vals("SELECT count(*) FROM gard"), Vals("SELECT count(*) FROM tas")})
        ScanLine(t.k_n_nom, t.countt, t.Button1, "628300011", 2)
        t.stor_name.SelectedIndex = -1
        Assert.Equal({"لا يمكن حفظ كشف لا تحتوي على المخون المحول منه والمحول إليه"}, Answer(Sub() Key(t, Keys.F9)))
        Assert.Equal({"new", "True", "0"}, {t.hala.Text, t.Button1.Enabled.ToString, Vals("SELECT count(*) FROM tas")})
    End Sub

    <Fact>
    Public Sub LineOptionsConfirmedFromTheGridEditColumnAreKept()
        Dim g = NewCount()
        ScanLine(g.k_n_nom, g.countt, g.Button1, "628300011", 3)
        g.dg.Rows(0).Selected = True
        Answer(Sub() Raise(g.dg, "OnCellContentClick", New DataGridViewCellEventArgs(g.dg.Columns("edit").Index, 0)), Sub(f As kind_prop)
                                                                                                                         f.serials.Text = "S-1"
                                                                                                                         f.Button1.PerformClick()
                                                                                                                     End Sub)
        Assert.Equal("S-1", g.dg.Rows(0).Cells("serials").Value)
    End Sub
End Class
