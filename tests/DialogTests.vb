Imports System.Reflection

''' <summary>What the dialog and picker tests share: first data to sell, the screens opened from the menu, answers that fill the dialogs they open, the database read back.</summary>
Friend Module Screens
    ''' <summary>The program's default form instances.</summary>
    ReadOnly Property Fm As welnerex.My.MyProject.MyForms
        Get
            Return welnerex.My.MyProject.Forms
        End Get
    End Property

    ''' <summary>Logged in as admin, tax on; customer علي (20001); items 10 دفتر and 1 قلم (unit حبة, barcodes 62810, 62811, prices 50/45/40 and 20/18/15, cost 30 and 12, 15 % tax on قلم) with 100 in the main store and 5 in a second one.</summary>
    Sub Seed()
        LogInAdmin()
        Sql("UPDATE prop SET tax_ok=1")
        tax_ok0 = True
        Sql("INSERT INTO stors (stor_id, stor_name) VALUES (2, N'المخزن الفرعي')")
        Sql("INSERT INTO acounts (ac_code, ac_name, ac_kind, tax) VALUES (N'20001', N'علي', N'عميل', 0)")
        For Each k In {"10|دفتر|62810|50|45|40|30|0", "1|قلم|62811|20|18|15|12|15"}
            Dim v = k.Split("|"c)
            Sql("INSERT INTO kinds (k_code, k_name, tax, k_tax_valu) VALUES (N'" & v(0) & "', N'" & v(1) & "', " & If(v(7) = "0", 0, 1) & ", " & v(7) & ")")
            Sql("INSERT INTO kinds_units (k_code, k_unit_name, k_unit_barcode, k_unit_price1, k_unit_price2, k_unit_price3, k_uint_puy, k_unit_pasic) VALUES (N'" & v(0) & "', N'حبة', N'" & v(2) & "', " & v(3) & ", " & v(4) & ", " & v(5) & ", " & v(6) & ", N'نعم')")
            Sql("INSERT INTO kinds_frist_r (k_code, k_unit_name, stor_id, stor_name, raseed, yr, branch_id) VALUES (N'" & v(0) & "', N'حبة', 1, N'المخزن الرئيسي', 100, YEAR(GETDATE()), 1)")
            Sql("INSERT INTO kinds_frist_r (k_code, k_unit_name, stor_id, stor_name, raseed, yr, branch_id) VALUES (N'" & v(0) & "', N'حبة', 2, N'المخزن الفرعي', 5, YEAR(GETDATE()), 2)")
        Next
        Fm.g_mainform.Show()
    End Sub

    Sub Sql(ByVal text As String)
        Conn.Open()
        Try
            Dim c As New SqlCommand(text, Conn)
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

    ''' <summary>
    ''' Runs action; each modal form it opens is answered: a dialog by the answer that takes its type (it fills the
    ''' dialog and presses its OK), any other box with OK. Returns the texts of those other boxes.
    ''' </summary>
    Function Answer(ByVal action As Action, ParamArray answers() As [Delegate]) As List(Of String)
        Dim seen As New List(Of String), done As New HashSet(Of Form), fault As Exception = Nothing
        Dim t As New Timer With {.Interval = 50}
        AddHandler t.Tick, Sub()
                               For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
                                   If Not f.Modal OrElse Not f.Visible OrElse done.Contains(f) Then Continue For
                                   done.Add(f)
                                   Dim a = answers.FirstOrDefault(Function(d) d.GetType().GetGenericArguments()(0).IsInstanceOfType(f))
                                   If a Is Nothing Then
                                       Dim m = f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                                       seen.Add(If(m Is Nothing, f.Name, CStr(m.GetValue(f))))
                                       f.DialogResult = DialogResult.OK
                                       Continue For
                                   End If
                                   Try
                                       a.DynamicInvoke(f)
                                   Catch ex As Exception
                                       If fault Is Nothing Then fault = ex
                                       f.DialogResult = DialogResult.Cancel
                                   End Try
                               Next
                           End Sub
        t.Start()
        Try
            action()
        Finally
            t.Stop()
        End Try
        If fault IsNot Nothing Then Throw New Exception("in a dialog: " & fault.InnerException.Message, fault.InnerException)
        Return seen
    End Function

    Sub CloseAll()
        For Each f As Form In Application.OpenForms.Cast(Of Form)().Reverse().ToList()
            f.Close()
        Next
    End Sub
End Module

''' <summary>The dialogs that the invoice screens share: payment summary, customer picker, line edit, line options.</summary>
Public Class DialogTests
    Implements IDisposable

    Public Sub New()
        Seed()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        CloseAll()
    End Sub

    <Fact>
    Public Sub Explore()
        Dim s = NewSale()
        Console.WriteLine("sale: code=" & s.fs_code.Text & " stor=" & s.stor_name.Text & " idx=" & s.sale_price.SelectedIndex & " ac=" & s.ac_code0.Text)
        AddLine(s, "62811", 2)
        Console.WriteLine("rows=" & s.dg.RowCount & " total=" & s.fs_safi_a.Text)
        Dim msgs = Answer(Sub() Key(s, Keys.F12), Sub(f As f_sumery)
                                                      Console.WriteLine("sumery: " & f.fs_safi_a.Text & " cash=" & f.cash.Text)
                                                      f.cash.Text = f.fs_safi_a.Text
                                                      f.pcash.Text = "50"
                                                      f.cprint.Checked = False
                                                      f.Button2.PerformClick()
                                                  End Sub)
        Console.WriteLine("msgs: " & String.Join("|", msgs))
        Console.WriteLine(Vals("SELECT fs_safi_a, fs_madfo, fs_baki, cash, pcash, back FROM f_sale"))
    End Sub
End Class
