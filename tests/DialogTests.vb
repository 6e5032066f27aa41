Imports System.Reflection

''' <summary>What the dialog and picker tests share: first data to sell, the screens opened from the menu, answers that fill the dialogs they open, the database read back.</summary>
Friend Module Screens
    ''' <summary>The program's default form instances.</summary>
    ReadOnly Property Fm As welnerex.My.MyProject.MyForms
        Get
            Return welnerex.My.MyProject.Forms
        End Get
    End Property

    ''' <summary>Logged in as admin, tax on; customers علي (20001) and شركة النور (20002, no tax); items 10 دفتر and 1 قلم (unit حبة, barcodes 62822222, 62811111, prices 50/45/40 and 20/18/15, cost 30 and 12, 15 % tax on قلم) with 100 in the main store and 5 in a second one.</summary>
    Sub Seed()
        LogInAdmin()
        Sql("UPDATE prop SET tax_ok=1")
        tax_ok0 = True
        Sql("INSERT INTO stors (stor_id, stor_name) VALUES (2, @p0)", "المخزن الفرعي")
        Sql("INSERT INTO acounts (ac_code, ac_name, ac_kind, tax) VALUES ('20001', @p0, @p2, 0), ('20002', @p1, @p2, 1)", "علي", "شركة النور", "عميل")
        For Each v In {New Object() {"10", "دفتر", "62822222", 50, 45, 40, 30, 0}, New Object() {"1", "قلم", "62811111", 20, 18, 15, 12, 15}}
            Sql("INSERT INTO kinds (k_code, k_name, tax, k_tax_valu) VALUES (@p0, @p1, @p2, @p3)", v(0), v(1), v(7) > 0, v(7))
            Sql("INSERT INTO kinds_units (k_code, k_unit_name, k_unit_barcode, k_unit_price1, k_unit_price2, k_unit_price3, k_uint_puy, k_unit_pasic) VALUES (@p0, @p8, @p2, @p3, @p4, @p5, @p6, @p9)", v.Concat({"حبة", "نعم"}).ToArray())
            Sql("INSERT INTO kinds_frist_r (k_code, k_unit_name, stor_id, stor_name, raseed, yr, branch_id) VALUES (@p0, @p1, 1, @p2, 100, @p4, 1), (@p0, @p1, 2, @p3, 5, @p4, 2)", v(0), "حبة", "المخزن الرئيسي", "المخزن الفرعي", curnt_year)
        Next
        Fm.g_mainform.Show()
    End Sub

    Sub Sql(ByVal text As String, ByVal ParamArray values() As Object)
        Conn.Open()
        Try
            Dim c As New SqlCommand(text, Conn)
            For i As Integer = 0 To values.Length - 1
                c.Parameters.AddWithValue("@p" & i, values(i))
            Next
            c.ExecuteNonQuery()
        Finally
            Conn.Close()
        End Try
    End Sub

    ''' <summary>The first row's values, numbers without trailing zeros, joined by spaces.</summary>
    Function Vals(ByVal text As String) As String
        Dim t As New DataTable
        Dim da As New SqlDataAdapter(text, Conn)
        da.Fill(t)
        If t.Rows.Count = 0 Then Return Nothing
        Return String.Join(" ", t.Rows(0).ItemArray.Select(Function(x) If(TypeOf x Is String OrElse TypeOf x Is Boolean, x.ToString, CDec(x).ToString("0.##"))))
    End Function

    ''' <summary>Raises a control's event as the user would (Leave, DoubleClick, KeyDown ...).</summary>
    Sub Raise(ByVal c As Control, ByVal on_event As String, ByVal e As EventArgs)
        c.GetType().GetMethod(on_event, BindingFlags.NonPublic Or BindingFlags.Instance, Nothing, {e.GetType()}, Nothing).Invoke(c, {e})
    End Sub

    Sub Key(ByVal c As Control, ByVal k As Keys)
        Raise(c, "OnKeyDown", New KeyEventArgs(k))
    End Sub

    ''' <summary>A new sales invoice from the menu, as the user sees it.</summary>
    Function NewSale() As f_sale
        Fm.g_mainform.فاتورةمبيعاتToolStripMenuItem.PerformClick()
        Return CType(Fm.g_mainform.ActiveMdiChild, f_sale)
    End Function

    ''' <summary>Types a barcode (or code) and a count into an invoice and adds the line.</summary>
    Sub AddLine(ByVal s As f_sale, ByVal barcode As String, ByVal count As Integer)
        s.k_n_nom.Text = barcode
        Raise(s.k_n_nom, "OnLeave", EventArgs.Empty)
        s.countt.Text = count
        s.Button1.PerformClick()
    End Sub

    Sub CloseAll()
        For Each f As Form In Application.OpenForms.Cast(Of Form)().Reverse().ToList()
            f.Close()
        Next
    End Sub
End Module

''' <summary>The dialogs that the invoice screens share: payment summary (F6/F12), customer picker, line options (F7).</summary>
Public Class DialogTests
    Implements IDisposable
    ReadOnly s As f_sale

    ''' <summary>A new sales invoice from the menu with 2 قلم at 20 + 15 % tax = 46.</summary>
    Public Sub New()
        Seed()
        s = NewSale()
        Answer(Sub() AddLine(s, "62811111", 2))
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        CloseAll()
    End Sub

    ''' <summary>F12: the summary takes cash, card and tendered cash, gives change, and the invoice is saved with them.</summary>
    Private Function Pay(ByVal cash As String, ByVal card As String, ByVal tendered As String) As List(Of String)
        Return Answer(Sub() Key(s, Keys.F12), Sub(f As f_sumery)
                                                  f.cash.Text = cash
                                                  f.net.Text = card
                                                  f.pcash.Text = tendered
                                                  f.cprint.Checked = False
                                                  f.Button2.PerformClick()
                                              End Sub)
    End Function

    <Fact>
    Public Sub PaysInCashWithChange()
        Assert.Equal({"تم حفظ الفاتورة بنجاح "}, Pay("46", "0", "50"))
        Assert.Equal("46 0 46 0 50 4", Vals("SELECT fs_madfo, fs_baki, cash, net, pcash, back FROM f_sale"))
        Assert.Equal(0, s.dg.RowCount)
    End Sub

    <Fact>
    Public Sub EnterInTheCustomerNamePicksIntoTheInvoiceShown()
        s.ac_name0.Text = "النور"
        Answer(Sub() Raise(s.ac_name0, "OnKeyUp", New KeyEventArgs(Keys.Enter)), Sub(a As acount_in) Key(a.ListView1, Keys.Enter))
        Assert.Equal({"20002", "شركة النور", "True"}, {s.ac_code0.Text, s.ac_name0.Text, s.ac_tax.Checked.ToString})
    End Sub

    <Fact>
    Public Sub SerialOfALineIsSavedWithIt()
        s.dg.Rows(0).Selected = True
        Answer(Sub() Key(s, Keys.F7), Sub(f As kind_prop)
                                          f.serials.Text = "SN-001"
                                          f.Button1.PerformClick()
                                      End Sub)
        Pay("46", "0", "46")
        Assert.Equal("1 SN-001", Vals("SELECT sf_k_code, serials FROM sf_sale"))
    End Sub
End Class
