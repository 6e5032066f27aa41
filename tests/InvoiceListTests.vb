''' <summary>The sales and purchases lists (all_f_sale, all_f_purch) opened from the main menu's analysis items.</summary>
Public Class InvoiceListTests
    Implements IDisposable

    ''' <summary>
    ''' Sales today: علي 2 مسطرة (30), سالم 3 مسطرة (45). Purchases: today from مورد الورق 4 مسطرة at 9 and 2 ممحاة
    ''' at 3 (42), a month ago from مورد الأقلام 10 ممحاة at 3 (30).
    ''' </summary>
    Public Sub New()
        SeedGoods()
        Exec("INSERT INTO acounts (ac_code, ac_name, ac_kind, tax) VALUES (@p0, @p1, @p2, 0)", "30002", "مورد الأقلام", "مورد")
        For Each c In {"20001 علي 2", "20002 سالم 3"}
            Dim v = c.Split(" "c)
            Exec("INSERT INTO acounts (ac_code, ac_name, ac_kind, tax) VALUES (@p0, @p1, @p2, 0)", v(0), v(1), "عميل")
            Fm.g_mainform.فاتورةمبيعاتToolStripMenuItem.PerformClick()
            Dim s = CType(Fm.g_mainform.ActiveMdiChild, f_sale)
            PickAccount(s.Button2, v(1))
            Scan(s.k_n_nom, "62820001")
            s.countt.Text = v(2)
            s.Button1.PerformClick()
            Answer(Sub() Key(s, Keys.F9))
            s.Close()
        Next
        SavePurchase(Date.Today, "مورد الورق", "20 4 9", "21 2 3")
        SavePurchase(Date.Today.AddMonths(-1), "مورد الأقلام", "21 10 3")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        CloseAll()
    End Sub

    Private Function Sales() As all_f_sale
        Fm.g_mainform.تقريرتحليلالمبيعاتToolStripMenuItem.PerformClick()
        Return CType(Fm.g_mainform.ActiveMdiChild, all_f_sale)
    End Function

    Private Function Purchases() As all_f_purch
        Fm.g_mainform.تقريرتحليلالمشترياتToolStripMenuItem.PerformClick()
        Return CType(Fm.g_mainform.ActiveMdiChild, all_f_purch)
    End Function

    ''' <summary>Column c of every listed row, joined by spaces.</summary>
    Private Function Column(ByVal l As ListView, ByVal c As Integer) As String
        Return String.Join(" ", l.Items.Cast(Of ListViewItem).Select(Function(i) i.SubItems(c).Text))
    End Function

    <Fact>
    Public Sub ThisMonthsSalesAndPurchasesAreListedWithTheirTotals()
        Dim s = Sales()
        s.reng.Text = "الشهر الحالي"
        s.Button9.PerformClick()
        Assert.Equal("سالم علي", Column(s.ListView1, 6))
        Assert.Equal({"75", "2"}, {s.g1.Text, s.coo.Text})
        Assert.Equal(0, s.ListView1.Columns(11).Width)
        Assert.NotEqual(0, s.ListView1.Columns(10).Width)
        Dim p = Purchases()
        p.reng.Text = "الشهر الحالي"
        p.Button9.PerformClick()
        Assert.Equal("مورد الورق", Column(p.ListView1, 6))
        Assert.Equal("42", p.g1.Text)
    End Sub

    <Fact>
    Public Sub ListsNarrowByCustomerSupplierAndDate()
        Dim s = Sales()
        PickAccount(s.btn_k, "سالم")
        s.Button9.PerformClick()
        Assert.Equal("سالم", Column(s.ListView1, 6))
        Dim p = Purchases()
        p.date_from.Text = Date.Today.AddMonths(-1).ToString("dd/MM/yyyy")
        p.date_to.Text = Date.Today.ToString("dd/MM/yyyy")
        p.Button9.PerformClick()
        Assert.Equal("مورد الأقلام مورد الورق", Column(p.ListView1, 6))
        PickAccount(p.btn_k, "مورد الأقلام")
        p.Button9.PerformClick()
        Assert.Equal({"مورد الأقلام", "30"}, {Column(p.ListView1, 6), p.g1.Text})
        Sql("UPDATE f_purch SET fs_date=@p0", Date.Today.AddYears(-2))
        p.reng.Text = "من البداية" : p.Button9.PerformClick()
        Assert.Equal("مورد الأقلام", Column(p.ListView1, 6))
        p.reng.Text = "اليوم"
        p.Button9.PerformClick()
        Assert.Equal(0, p.ListView1.Items.Count)
        p.g_kind0.EditValue = "مردودات المشتريات"
        p.Button12.PerformClick()
        p.Button9.PerformClick()
        Assert.Equal({"مردودات المشتريات", "0"}, {p.Labl8.Text, p.ListView1.Items.Count.ToString})
    End Sub

    <Fact>
    Public Sub CashMenuStatementListsThePaidAmountsThroughTheBoxWithTheirTotals()
        Dim p = NewPurchase()
        PickAccount(p.Button2)
        Pick(p.k_n_nom, "مسطرة") : p.countt.Text = "5" : p.sale_p.Text = "8" : p.Button1.PerformClick()
        Answer(Sub() Key(p, Keys.F12), Sub(f As f_sumery)
                                           f.cash.Text = "25"
                                           f.cprint.Checked = False
                                           f.Button2.PerformClick()
                                       End Sub)
        Fm.g_mainform.الخزينةToolStripMenuItem.PerformClick()
        Dim k = Fm.kashf_h
        Assert.Equal({"مبيعات 30 0", "مبيعات 45 0", "مشتريات 0 0", "مشتريات 0 25"}, k.dg.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells("المستند").Value & " " & r.Cells("مدين").Value & " " & r.Cells("دائن").Value).OrderBy(Function(x) x))
        Assert.Equal("مدين : 75   دائن : 25", k.totals.Text)
    End Sub

    <Fact>
    Public Sub ASelectedDocumentShowsItsLines()
        Dim s = Sales()
        s.Button9.PerformClick()
        s.ListView1.Items(0).Selected = True
        Assert.Equal("مسطرة", Column(s.List2, 4))
        Assert.Equal("3", s.List2.Items(0).SubItems(7).Text)
        Dim p = Purchases()
        p.reng.Text = "الشهر الحالي"
        p.Button9.PerformClick()
        p.ListView1.Items(0).Selected = True
        Assert.Equal("مسطرة ممحاة", Column(p.List2, 4))
        Assert.Equal("4 2", Column(p.List2, 7))
    End Sub

    <Fact>
    Public Sub DeleteAsksFirstThenRemovesTheDocumentAndItsLines()
        Dim p = Purchases()
        p.reng.Text = "الشهر الحالي"
        p.Button9.PerformClick()
        p.ListView1.Items(0).Selected = True
        Answer(Sub() p.Button1.PerformClick(), Sub(f As msgbox_3) f.Button2.PerformClick())
        Assert.Equal("2 3", Vals("SELECT count(*), (SELECT count(*) FROM sub_purch) FROM f_purch"))
        Assert.Equal({"تم حذف الفاتورة التي اخترتها"}, Answer(Sub() p.Button1.PerformClick(), Sub(f As msgbox_3) f.Button1.PerformClick()))
        Assert.Equal("1 1", Vals("SELECT count(*), (SELECT count(*) FROM sub_purch) FROM f_purch"))
        Assert.Equal(0, p.ListView1.Items.Count)
        Assert.Equal("45 60", Stock())
        Dim s = Sales()
        s.Button9.PerformClick()
        s.ListView1.Items(0).Selected = True
        Answer(Sub() s.Button1.PerformClick(), Sub(f As msgbox_3) f.Button1.PerformClick())
        Assert.Equal("1 1 علي", Vals("SELECT count(*), (SELECT count(*) FROM sf_sale), max(ac_name) FROM f_sale"))
        Assert.Equal("علي", Column(s.ListView1, 6))
    End Sub

    <Fact>
    Public Sub TheListPrintsAndTheSelectedInvoicePrintsAgain()
        Dim p = Purchases()
        p.reng.Text = "الشهر الحالي"
        p.Button9.PerformClick()
        p.Button6.PerformClick()
        Dim list = Preview("report_pu")
        Assert.Contains("فواتير المشتريات", list)
        Assert.Contains("1 | " & Date.Today.ToString("dd/MM/yyyy") & " | مورد الورق | 42 | 0 | 42", list)
        p.ListView1.Items(0).Selected = True
        purch_kind = "ورقة رول"
        Dim receipt = Printed(Sub() p.Button7.PerformClick())
        Assert.Contains("مسطرة | 4 | 9 | 36", receipt)
        Assert.Contains("ممحاة | 2 | 3 | 6", receipt)
        Dim s = Sales()
        s.reng.Text = "الشهر الحالي"
        s.Button9.PerformClick()
        s.Button6.PerformClick()
        list = Preview("report_pu")
        Assert.Contains("فواتير البيع", list)
        Assert.Contains("| علي | 30 |", list)
        Assert.Contains("| سالم | 45 |", list)
        Assert.Contains(vbLf & "75 | 0 | 75", list)
    End Sub
End Class
