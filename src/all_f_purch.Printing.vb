' Builds DevExpress reports for purchase invoices, purchase returns and a purchase list, then
' prints them or opens a preview. Each single-invoice method follows the same path: it queries one
' header table joined to its line table, filtered by the key in oto00, and fills a new DataSet
' table named tbl1. It then binds report controls to columns of that table, sets the printer, and
' hooks StartPrint so that ReportOnStartPrint sets the copy count from c_print. The list report
' takes no query of its own and binds to the form-level da and ds instead.
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraPrinting
Imports System.Data.OleDb
Imports System.Drawing.Printing
Partial Public Class all_f_purch
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills and prints the roll-format purchase invoice at once, with no preview, for the record
    ''' whose oto matches oto00.Text.
    ''' </summary>
    Public Sub print_invoice()
        Dim my_report_p As New f_purch_rol
        ' The existence check keeps a missing logo from throwing; the picture is then left empty.
        If System.IO.File.Exists(logopath) Then
            my_report_p.Pic.Image = LogoImage()
        End If
        ' The heading texts come from form-level values read at call time, so they must be set
        ' before any print method runs.
        my_report_p.Lbl1.Text = copmpany_a_t
        my_report_p.user.Text = My.Settings.user_in
        my_report_p.Lbl16.Text = eta_t
        Dim str As String = ""
        Dim da As SqlClient.SqlDataAdapter
        Dim ds As New DataSet
        ' The LEFT OUTER JOIN keeps a header that has no line rows as one row whose sub_purch
        ' columns are NULL. safii is worked out per line in SQL: sf_sale 100 and sf_khasm_c 15
        ' give safii 85, and a NULL in either column makes safii NULL. Header columns repeat on
        ' every joined row.
        str = "SELECT  sub_purch.sf_sale - sub_purch.sf_khasm_c AS safii,f_purch.*, sub_purch.* FROM f_purch LEFT OUTER JOIN sub_purch ON f_purch.id_ky = sub_purch.id_ky "
        str = str & " WHERE f_purch.oto = @oto"
        da = New SqlClient.SqlDataAdapter(str, Conn)
        ' The key is passed as a parameter rather than joined into the SQL text; AddWithValue
        ' types it from the string value of oto00.Text.
        da.SelectCommand.Parameters.AddWithValue("@oto", oto00.Text)
        ds.Clear()
        da.Fill(ds, "tbl1")
        ' The adapter, the member and the source together tell the report which table drives its
        ' rows; DataMember must name the table Fill created, here tbl1.
        my_report_p.DataAdapter = da
        my_report_p.DataMember = "tbl1"
        my_report_p.DataSource = ds
        ' The same fs_code column feeds both Lbl2 and XrBar1, and each control gets its own
        ' XRBinding object.
        Dim XrBinding_1 As New XRBinding("Text", ds, "tbl1.fs_code")
        my_report_p.Lbl2.DataBindings.Add(XrBinding_1)
        Dim XrBinding_2 As New XRBinding("Text", ds, "tbl1.fs_code")
        my_report_p.XrBar1.DataBindings.Add(XrBinding_2)
        Dim XrBinding_3 As New XRBinding("Text", ds, "tbl1.fs_date")
        my_report_p.Lbl3.DataBindings.Add(XrBinding_3)
        Dim XrBinding_4 As New XRBinding("Text", ds, "tbl1.ac_name")
        my_report_p.ac_name.DataBindings.Add(XrBinding_4)
        Dim XrBinding_5 As New XRBinding("Text", ds, "tbl1.fs_safi")
        my_report_p.Lbl11.DataBindings.Add(XrBinding_5)
        Dim XrBinding_l As New XRBinding("Text", ds, "tbl1.fs_total")
        my_report_p.Lbl8.DataBindings.Add(XrBinding_l)
        Dim XrBinding_m As New XRBinding("Text", ds, "tbl1.fs_madfo")
        my_report_p.Lbl9.DataBindings.Add(XrBinding_m)
        Dim XrBinding_n As New XRBinding("Text", ds, "tbl1.fs_khasm_c")
        my_report_p.Lbl10.DataBindings.Add(XrBinding_n)
        Dim XrBinding_o As New XRBinding("Text", ds, "tbl1.unit_count")
        my_report_p.Lbl12.DataBindings.Add(XrBinding_o)
        Dim XrBinding_6 As New XRBinding("Text", ds, "tbl1.cash")
        my_report_p.Lbl4.DataBindings.Add(XrBinding_6)
        Dim XrBinding_7 As New XRBinding("Text", ds, "tbl1.net")
        my_report_p.Lbl5.DataBindings.Add(XrBinding_7)
        Dim XrBinding_8 As New XRBinding("Text", ds, "tbl1.fs_baki")
        my_report_p.Lbl6.DataBindings.Add(XrBinding_8)

        Dim XrBinding_9 As New XRBinding("Text", ds, "tbl1.sf_k_name")
        my_report_p.sf_k_name.DataBindings.Add(XrBinding_9)
        Dim XrBinding_l9 As New XRBinding("Text", ds, "tbl1.sf_count")
        my_report_p.sf_count.DataBindings.Add(XrBinding_l9)
        ' In this roll layout the control named sf_sale shows the computed safii, not the raw
        ' sf_sale column.
        Dim XrBinding_m9 As New XRBinding("Text", ds, "tbl1.safii")
        my_report_p.sf_sale.DataBindings.Add(XrBinding_m9)
        Dim XrBinding_n9 As New XRBinding("Text", ds, "tbl1.sf_total")
        my_report_p.sf_total.DataBindings.Add(XrBinding_n9)

        ' u_invoice_printer picks the target printer, and Print() sends the job there without a
        ' dialog.
        my_report_p.PrinterName = u_invoice_printer
        ' The handler is attached to the PrintingSystem of a report built in this call, so
        ' repeated calls do not stack handlers on one object.
        AddHandler my_report_p.PrintingSystem.StartPrint, AddressOf Me.ReportOnStartPrint
        my_report_p.Print()
    End Sub
    ''' <summary>
    ''' Builds the A4 purchase invoice and opens it in a preview window, where printing starts only
    ''' if the user chooses it.
    ''' </summary>
    Public Sub print_invoice2()
        Dim my_report_p_a As New f_purch_a4
        ' The company logo and name lines are filled only when v_hed_1_t is True; otherwise those
        ' controls keep whatever text the report layout holds.
        If v_hed_1_t = True Then
            If System.IO.File.Exists(logopath) Then
                my_report_p_a.Pic.Image = LogoImage()
            End If
            my_report_p_a.copmpany_a.Text = copmpany_a_t
            my_report_p_a.copmpany_e.Text = copmpany_e_t
            my_report_p_a.eta.Text = eta_t
            my_report_p_a.ete.Text = ete_t
        End If

        my_report_p_a.user_name.Text = My.Settings.user_in
        ' The account label is first set from the form's ac_code0 and ac_name0 boxes as "code :
        ' name", and the same control is then bound to tbl1.ac_name further down.
        my_report_p_a.ac_name.Text = ac_code0.Text & " : " & ac_name0.Text
        Dim str As String = ""
        Dim da As SqlClient.SqlDataAdapter
        Dim ds As New DataSet
        str = "SELECT  sub_purch.sf_sale - sub_purch.sf_khasm_c AS safii,f_purch.*, sub_purch.* FROM f_purch LEFT OUTER JOIN sub_purch ON f_purch.id_ky = sub_purch.id_ky "
        str = str & " WHERE f_purch.oto = @oto"
        da = New SqlClient.SqlDataAdapter(str, Conn)
        da.SelectCommand.Parameters.AddWithValue("@oto", oto00.Text)
        ds.Clear()
        da.Fill(ds, "tbl1")
        my_report_p_a.DataAdapter = da
        my_report_p_a.DataMember = "tbl1"
        my_report_p_a.DataSource = ds

        Dim XrBinding_1 As New XRBinding("Text", ds, "tbl1.fs_code")
        my_report_p_a.fs_code.DataBindings.Add(XrBinding_1)
        ' The quoted slashes in the format string print a literal '/' whatever the culture's date
        ' separator is, with day and month padded to two digits and the year in four.
        Dim XrBinding_2 As New XRBinding("Text", ds, "tbl1.fs_date", "{0:dd'/'MM'/'yyyy}")
        my_report_p_a.fs_date.DataBindings.Add(XrBinding_2)
        Dim XrBinding_3 As New XRBinding("Text", ds, "tbl1.fs_total")
        my_report_p_a.fs_total.DataBindings.Add(XrBinding_3)
        Dim XrBinding_a4 As New XRBinding("Text", ds, "tbl1.fs_madfo")
        my_report_p_a.fs_madfo.DataBindings.Add(XrBinding_a4)
        Dim XrBinding_5 As New XRBinding("Text", ds, "tbl1.fs_khasm_c")
        my_report_p_a.fs_khasm_c.DataBindings.Add(XrBinding_5)
        Dim XrBinding_a5 As New XRBinding("Text", ds, "tbl1.fs_baki")
        my_report_p_a.fs_baki.DataBindings.Add(XrBinding_a5)

        Dim XrBinding_6 As New XRBinding("Text", ds, "tbl1.ac_name")
        my_report_p_a.ac_name.DataBindings.Add(XrBinding_6)

        Dim XrBinding_l0 As New XRBinding("Text", ds, "tbl1.fs_memo")
        my_report_p_a.fs_memo.DataBindings.Add(XrBinding_l0)

        Dim XrBinding_9 As New XRBinding("Text", ds, "tbl1.sf_k_name")
        my_report_p_a.sf_k_name.DataBindings.Add(XrBinding_9)
        Dim XrBinding_l9 As New XRBinding("Text", ds, "tbl1.sf_count")
        my_report_p_a.sf_count.DataBindings.Add(XrBinding_l9)
        ' Unlike the roll layout, the A4 layout binds the raw sf_sale column here and shows
        ' sf_a_total and sf_tax beside it.
        Dim XrBinding_m9 As New XRBinding("Text", ds, "tbl1.sf_sale")
        my_report_p_a.sf_sale.DataBindings.Add(XrBinding_m9)

        Dim XrBinding_w6 As New XRBinding("Text", ds, "tbl1.sf_a_total")
        my_report_p_a.sf_a_total.DataBindings.Add(XrBinding_w6)
        Dim XrBinding_w7 As New XRBinding("Text", ds, "tbl1.sf_tax")
        my_report_p_a.sf_tax.DataBindings.Add(XrBinding_w7)

        Dim XrBinding_n9 As New XRBinding("Text", ds, "tbl1.sf_total")
        my_report_p_a.sf_total.DataBindings.Add(XrBinding_n9)

        my_report_p_a.PrinterName = u_invoice_printer
        AddHandler my_report_p_a.PrintingSystem.StartPrint, AddressOf Me.ReportOnStartPrint
        ' Copies from c_print still apply here, because StartPrint fires when printing is started
        ' from the preview.
        my_report_p_a.ShowPreview()
    End Sub


    ''' <summary>
    ''' Same flow as print_invoice, but for purchase returns: it reads f_re_purch and sub_re_purch
    ''' and prints the roll report straight away.
    ''' </summary>
    Public Sub print_invoice_re()
        Dim my_report_p As New f_re_purch_rol
        If System.IO.File.Exists(logopath) Then
            my_report_p.Pic.Image = LogoImage()
        End If
        my_report_p.Lbl1.Text = copmpany_a_t
        my_report_p.user.Text = My.Settings.user_in
        my_report_p.Lbl16.Text = eta_t
        Dim str As String = ""
        Dim da As SqlClient.SqlDataAdapter
        Dim ds As New DataSet
        ' Same join shape as the purchase query, so a return header with no lines still yields one
        ' row, and safii becomes NULL if sf_sale or sf_khasm_c is NULL.
        str = "SELECT  sub_re_purch.sf_sale - sub_re_purch.sf_khasm_c AS safii,f_re_purch.*, sub_re_purch.* FROM f_re_purch LEFT OUTER JOIN sub_re_purch ON f_re_purch.id_ky = sub_re_purch.id_ky "
        str = str & " WHERE f_re_purch.oto = @oto"
        da = New SqlClient.SqlDataAdapter(str, Conn)
        da.SelectCommand.Parameters.AddWithValue("@oto", oto00.Text)
        ds.Clear()
        da.Fill(ds, "tbl1")
        my_report_p.DataAdapter = da
        my_report_p.DataMember = "tbl1"
        my_report_p.DataSource = ds
        Dim XrBinding_1 As New XRBinding("Text", ds, "tbl1.fs_code")
        my_report_p.Lbl2.DataBindings.Add(XrBinding_1)
        Dim XrBinding_2 As New XRBinding("Text", ds, "tbl1.fs_code")
        my_report_p.XrBar1.DataBindings.Add(XrBinding_2)
        Dim XrBinding_3 As New XRBinding("Text", ds, "tbl1.fs_date")
        my_report_p.Lbl3.DataBindings.Add(XrBinding_3)
        Dim XrBinding_4 As New XRBinding("Text", ds, "tbl1.ac_name")
        my_report_p.ac_name.DataBindings.Add(XrBinding_4)
        Dim XrBinding_5 As New XRBinding("Text", ds, "tbl1.fs_safi")
        my_report_p.Lbl11.DataBindings.Add(XrBinding_5)
        Dim XrBinding_l As New XRBinding("Text", ds, "tbl1.fs_total")
        my_report_p.Lbl8.DataBindings.Add(XrBinding_l)
        Dim XrBinding_m As New XRBinding("Text", ds, "tbl1.fs_madfo")
        my_report_p.Lbl9.DataBindings.Add(XrBinding_m)
        Dim XrBinding_n As New XRBinding("Text", ds, "tbl1.fs_khasm_c")
        my_report_p.Lbl10.DataBindings.Add(XrBinding_n)
        Dim XrBinding_o As New XRBinding("Text", ds, "tbl1.unit_count")
        my_report_p.Lbl12.DataBindings.Add(XrBinding_o)
        Dim XrBinding_6 As New XRBinding("Text", ds, "tbl1.cash")
        my_report_p.Lbl4.DataBindings.Add(XrBinding_6)
        Dim XrBinding_7 As New XRBinding("Text", ds, "tbl1.net")
        my_report_p.Lbl5.DataBindings.Add(XrBinding_7)
        Dim XrBinding_8 As New XRBinding("Text", ds, "tbl1.fs_baki")
        my_report_p.Lbl6.DataBindings.Add(XrBinding_8)

        Dim XrBinding_9 As New XRBinding("Text", ds, "tbl1.sf_k_name")
        my_report_p.sf_k_name.DataBindings.Add(XrBinding_9)
        Dim XrBinding_l9 As New XRBinding("Text", ds, "tbl1.sf_count")
        my_report_p.sf_count.DataBindings.Add(XrBinding_l9)
        Dim XrBinding_m9 As New XRBinding("Text", ds, "tbl1.safii")
        my_report_p.sf_sale.DataBindings.Add(XrBinding_m9)
        Dim XrBinding_n9 As New XRBinding("Text", ds, "tbl1.sf_total")
        my_report_p.sf_total.DataBindings.Add(XrBinding_n9)

        my_report_p.PrinterName = u_invoice_printer
        AddHandler my_report_p.PrintingSystem.StartPrint, AddressOf Me.ReportOnStartPrint
        my_report_p.Print()
    End Sub
    ''' <summary>
    ''' A4 preview of a purchase return. The header fields are filled whenever the logo file exists
    ''' or the company values are set; no v_hed_1_t check applies here.
    ''' </summary>
    Public Sub print_invoice2_re()
        Dim my_report_p_a As New f_re_purch_a4
        If System.IO.File.Exists(logopath) Then
            my_report_p_a.Pic.Image = LogoImage()
        End If
        my_report_p_a.copmpany.Text = copmpany_a_t
        my_report_p_a.et1.Text = eta_t
        my_report_p_a.user_name.Text = My.Settings.user_in
        my_report_p_a.ac_name.Text = ac_code0.Text & " : " & ac_name0.Text
        Dim str As String = ""
        Dim da As SqlClient.SqlDataAdapter
        Dim ds As New DataSet
        str = "SELECT  sub_re_purch.sf_sale - sub_re_purch.sf_khasm_c AS safii,f_re_purch.*, sub_re_purch.* FROM f_re_purch LEFT OUTER JOIN sub_re_purch ON f_re_purch.id_ky = sub_re_purch.id_ky "
        str = str & " WHERE f_re_purch.oto = @oto"
        da = New SqlClient.SqlDataAdapter(str, Conn)
        da.SelectCommand.Parameters.AddWithValue("@oto", oto00.Text)
        ds.Clear()
        da.Fill(ds, "tbl1")
        my_report_p_a.DataAdapter = da
        my_report_p_a.DataMember = "tbl1"
        my_report_p_a.DataSource = ds

        Dim XrBinding_1 As New XRBinding("Text", ds, "tbl1.fs_code")
        my_report_p_a.fs_code.DataBindings.Add(XrBinding_1)
        Dim XrBinding_2 As New XRBinding("Text", ds, "tbl1.fs_date", "{0:dd'/'MM'/'yyyy}")
        my_report_p_a.fs_date.DataBindings.Add(XrBinding_2)
        Dim XrBinding_3 As New XRBinding("Text", ds, "tbl1.fs_total")
        my_report_p_a.fs_total.DataBindings.Add(XrBinding_3)
        Dim XrBinding_a4 As New XRBinding("Text", ds, "tbl1.fs_madfo")
        my_report_p_a.fs_madfo.DataBindings.Add(XrBinding_a4)
        Dim XrBinding_5 As New XRBinding("Text", ds, "tbl1.fs_khasm_c")
        my_report_p_a.fs_khasm_c.DataBindings.Add(XrBinding_5)
        Dim XrBinding_a5 As New XRBinding("Text", ds, "tbl1.fs_baki")
        my_report_p_a.fs_baki.DataBindings.Add(XrBinding_a5)

        Dim XrBinding_6 As New XRBinding("Text", ds, "tbl1.ac_name")
        my_report_p_a.ac_name.DataBindings.Add(XrBinding_6)

        Dim XrBinding_l0 As New XRBinding("Text", ds, "tbl1.fs_memo")
        my_report_p_a.fs_memo.DataBindings.Add(XrBinding_l0)

        Dim XrBinding_9 As New XRBinding("Text", ds, "tbl1.sf_k_name")
        my_report_p_a.sf_k_name.DataBindings.Add(XrBinding_9)
        Dim XrBinding_l9 As New XRBinding("Text", ds, "tbl1.sf_count")
        my_report_p_a.sf_count.DataBindings.Add(XrBinding_l9)
        Dim XrBinding_m9 As New XRBinding("Text", ds, "tbl1.sf_sale")
        my_report_p_a.sf_sale.DataBindings.Add(XrBinding_m9)
        ' This layout shows the line deduction and the SQL-computed safii in their own controls,
        ' next to the raw sf_sale.
        Dim XrBinding_w5 As New XRBinding("Text", ds, "tbl1.sf_khasm_c")
        my_report_p_a.sf_khasm_c.DataBindings.Add(XrBinding_w5)
        Dim XrBinding_w6 As New XRBinding("Text", ds, "tbl1.safii")
        my_report_p_a.safii.DataBindings.Add(XrBinding_w6)

        Dim XrBinding_n9 As New XRBinding("Text", ds, "tbl1.sf_total")
        my_report_p_a.sf_total.DataBindings.Add(XrBinding_n9)

        my_report_p_a.PrinterName = u_invoice_printer
        AddHandler my_report_p_a.PrintingSystem.StartPrint, AddressOf Me.ReportOnStartPrint
        my_report_p_a.ShowPreview()
    End Sub
    ''' <summary>
    ''' Runs once per print job of any report built in this file. It writes the copy count into the
    ''' printer settings before any page goes out.
    ''' </summary>
    Private Sub ReportOnStartPrint(ByVal sender As Object, ByVal e As DevExpress.XtraPrinting.PrintDocumentEventArgs)
        ' CShort throws if c_print cannot be converted or falls outside the Short range, and that
        ' would stop the print from starting.
        e.PrintDocument.PrinterSettings.Copies = CShort(c_print)
    End Sub
    ''' <summary>
    ''' The button only passes the click on to print_report, so the list report can also be opened
    ''' from code.
    ''' </summary>
    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        print_report()
    End Sub
    ''' <summary>
    ''' Previews the purchase list. Unlike the invoice methods, it runs no query and shows whatever
    ''' rows the form-level ds already holds.
    ''' </summary>
    Public Sub print_report()
        Dim my_report_g As New report_pu
        If System.IO.File.Exists(logopath) Then
            my_report_g.Pic.Image = LogoImage()
        End If
        my_report_g.copmpany.Text = copmpany_a_t
        my_report_g.et1.Text = eta_t
        my_report_g.user.Text = My.Settings.user_in
        my_report_g.kind_f.Text = Labl8.Text
        ' The data settings are cleared and then set again from the form fields, so the report
        ' always takes da and ds as they stand at call time.
        my_report_g.DataAdapter = Nothing
        my_report_g.DataMember = Nothing
        my_report_g.DataSource = Nothing
        ' ds must already hold a table named Table, because every binding path below starts with
        ' Table.; kind_f shows Labl8's text, read at this moment.
        my_report_g.DataAdapter = da
        my_report_g.DataMember = "Table"
        my_report_g.DataSource = ds
        Dim XrBinding_1 As New XRBinding("Text", ds, "Table.fs_code")
        my_report_g.fs_code.DataBindings.Add(XrBinding_1)
        ' Same culture-independent date format as the A4 invoices, with literal slashes and
        ' two-digit day and month.
        Dim XrBinding_2 As New XRBinding("Text", ds, "Table.fs_date", "{0:dd'/'MM'/'yyyy}")
        my_report_g.fs_date.DataBindings.Add(XrBinding_2)
        Dim XrBinding_3 As New XRBinding("Text", ds, "Table.ac_name")
        my_report_g.ac_name.DataBindings.Add(XrBinding_3)
        Dim XrBinding_4 As New XRBinding("Text", ds, "Table.fs_total")
        my_report_g.fs_total.DataBindings.Add(XrBinding_4)

        Dim XrBinding_a9 As New XRBinding("Text", ds, "Table.fs_khasm_c")
        my_report_g.fs_khasm_c.DataBindings.Add(XrBinding_a9)
        Dim XrBinding_a6 As New XRBinding("Text", ds, "Table.fs_safi_a")
        my_report_g.fs_safi_a.DataBindings.Add(XrBinding_a6)
        Dim XrBinding_5 As New XRBinding("Text", ds, "Table.fs_safi")
        my_report_g.fs_safi.DataBindings.Add(XrBinding_5)
        Dim XrBinding_6 As New XRBinding("Text", ds, "Table.fs_madfo")
        my_report_g.fs_madfo.DataBindings.Add(XrBinding_6)
        Dim XrBinding_a7 As New XRBinding("Text", ds, "Table.fs_baki")
        my_report_g.fs_baki.DataBindings.Add(XrBinding_a7)

        ' f_tax feeds two controls, t_f_tax and f_tax, and each gets its own binding object; the
        ' other t_ controls below follow the same pattern for their columns.
        Dim XrBinding_a8 As New XRBinding("Text", ds, "Table.f_tax")
        my_report_g.t_f_tax.DataBindings.Add(XrBinding_a8)
        Dim XrBinding_a81 As New XRBinding("Text", ds, "Table.f_tax")
        my_report_g.f_tax.DataBindings.Add(XrBinding_a81)

        Dim XrBinding_main As New XRBinding("Text", ds, "Table.fs_memo")
        my_report_g.fs_memo.DataBindings.Add(XrBinding_main)

        ' The t_ controls bind to the same columns as the per-row controls above; what they show
        ' beyond the current row's value depends on each control's settings in report_pu.
        Dim XrBinding_9 As New XRBinding("Text", ds, "Table.fs_total")
        my_report_g.t_fs_total.DataBindings.Add(XrBinding_9)
        Dim XrBinding_a As New XRBinding("Text", ds, "Table.fs_khasm_c")
        my_report_g.t_fs_khasm_c.DataBindings.Add(XrBinding_a)
        Dim XrBinding_b As New XRBinding("Text", ds, "Table.fs_safi")
        my_report_g.t_fs_safi.DataBindings.Add(XrBinding_b)
        Dim XrBinding_c As New XRBinding("Text", ds, "Table.fs_safi_a")
        my_report_g.t_fs_safi_a.DataBindings.Add(XrBinding_c)
        Dim XrBinding_d As New XRBinding("Text", ds, "Table.fs_madfo")
        my_report_g.t_fs_madfo.DataBindings.Add(XrBinding_d)
        Dim XrBinding_e As New XRBinding("Text", ds, "Table.fs_baki")
        my_report_g.t_fs_baki.DataBindings.Add(XrBinding_e)
        ' The list goes to the same printer setting as the invoices and opens in preview, so the
        ' copy count from c_print applies only if the user prints from there.
        my_report_g.PrinterName = u_invoice_printer
        AddHandler my_report_g.PrintingSystem.StartPrint, AddressOf Me.ReportOnStartPrint
        my_report_g.ShowPreview()
    End Sub

End Class
