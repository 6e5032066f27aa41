' Builds and sends four printed layouts for the sale invoice whose key is in id_ky: a receipt and
' three A4 invoice layouts. Each routine creates a DevExpress report and fills a DataSet table
' named sf_sale from SQL Server over Conn. It binds report cells to that table's columns, then
' prints to u_invoice_printer or opens a preview depending on p_v_t. The receipt and inv_a4 take
' header figures from the form's controls and query only the line rows. inv_a4_1 and inv_a4_2_tall
' join f_sale to sf_sale, so their header cells come from the stored invoice. Line rows always
' come from the database, so only lines already stored under that id_ky appear.
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraPrinting
Partial Public Class f_sale
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds the DLookup criteria for the current account code and doubles each single quote so
    ''' the code stays inside the SQL literal, e.g. A'1 becomes ac_code = 'A''1'.
    ''' </summary>
    Private Function AccountCodeCriteria() As String
        Return "ac_code = '" & ac_code0.Text.Replace("'", "''") & "'"
    End Function

    Sub print_invoice_8()
        ' Any failing statement is skipped and the routine carries on. A failed query or binding
        ' still ends in a print or a preview, with whatever parts did succeed.
        On Error Resume Next
        Dim Report1 As New bakala_1()
        ' The logo is set only when the file exists, so a missing logo leaves the designed picture
        ' box as it is.
        If System.IO.File.Exists(logopath) = True Then
            Report1.Pic.Image = LogoImage()
        End If
        Report1.Lbl1.Text = copmpany_a_t
        Report1.taz.Text = taz_t
        Report1.Lbl2.Text = fs_code.Text
        Report1.XrBar1.Text = fs_code.Text
        Report1.Lbl3.Text = s_date.Text & " - " & s_time.Text

        Report1.Lbl11.Text = fs_safi_a.Text
        ' Tax is a fixed 5% of fs_safi_a, and Val reads an empty or non-numeric text as 0. For
        ' example, 200 gives 10 and prints as "10.00". Because of the "#.00" pattern, 0.5 prints
        ' as ".50" and 0 prints as ".00".
        Report1.f_tax.Text = (Val(fs_safi_a.Text) * 5 / 100).ToString("#.00")
        Report1.Lbl8.Text = fs_total.Text
        Report1.Lbl9.Text = fs_madfo.Text
        Report1.Lbl10.Text = fs_khasm_c.Text
        Report1.Lbl12.Text = unit_count.Text
        Report1.Lbl4.Text = cash.Text
        Report1.Lbl5.Text = net.Text
        Report1.Lbl6.Text = fs_baki.Text
        Report1.Lbl7.Text = resale.Text

        Report1.pcash.Text = pcash.Text
        Report1.back.Text = back.Text
        Report1.user.Text = My.Settings.user_in

        Report1.ac_name.Text = ac_name0.Text
        Report1.Lbl16.Text = eta_t

        Report1.tax_1.Text = tax_file0

        ' report
        Dim SQL As String = ""

        Dim Ds As New DataSet

        ' safii is sf_sale minus sf_khasm_c per unit, e.g. 50 and 10 on 2 give 45. ssr joins the item
        ' name and its serials with a space. Under SQL Server's default null concatenation, a NULL
        ' serials makes ssr NULL.
        SQL = "SELECT * ,sf_sale - sf_khasm_c / sf_count AS safii ,sf_sale.sf_k_name + ' ' + sf_sale.serials as ssr from  sf_sale "
        ' The key is passed as a parameter, not concatenated, so the id_ky text cannot change the
        ' statement.
        SQL += " WHERE id_ky = @id_ky"
        Dim Da As New SqlDataAdapter(SQL, Conn)
        Da.SelectCommand.Parameters.AddWithValue("@id_ky", id_ky.Text)

        Ds.Clear()
        ' The table name "sf_sale" must match DataMember and the "sf_sale." prefix in every
        ' binding path below, or the cells stay empty.
        Da.Fill(Ds, "sf_sale")
        Report1.DataAdapter = Da
        Report1.DataMember = "sf_sale"
        Report1.DataSource = Ds

        ' The name cell is bound to ssr, not sf_k_name, so the receipt shows each item's serials
        ' next to its name.
        Dim fb As DevExpress.XtraReports.UI.XRBinding = New DevExpress.XtraReports.UI.XRBinding("Text", Ds, "sf_sale.ssr")
        Report1.sf_k_name.DataBindings.Add(fb)

        Dim fr As DevExpress.XtraReports.UI.XRBinding = New DevExpress.XtraReports.UI.XRBinding("Text", Ds, "sf_sale.sf_count")
        Report1.sf_count.DataBindings.Add(fr)

        Dim fn As DevExpress.XtraReports.UI.XRBinding = New DevExpress.XtraReports.UI.XRBinding("Text", Ds, "sf_sale.safii")
        ' The price cell shows the computed safii, the per-unit price after discount, not the
        ' stored sf_sale price.
        Report1.sf_sale.DataBindings.Add(fn)


        Dim ft As DevExpress.XtraReports.UI.XRBinding = New DevExpress.XtraReports.UI.XRBinding("Text", Ds, "sf_sale.sf_total")
        Report1.sf_total.DataBindings.Add(ft)


        ' ReportOnStartPrint is attached to StartPrint, so it also runs when printing starts from
        ' the preview window.
        Report1.PrinterName = u_invoice_printer
        AddHandler Report1.PrintingSystem.StartPrint, New PrintDocumentEventHandler(AddressOf ReportOnStartPrint)


        ' p_v_t decides the output: True opens an interactive preview, and anything else prints
        ' straight away without a dialog.
        If p_v_t = True Then
            Report1.ShowPreview()
        Else
            Report1.Print()
        End If

    End Sub
    Sub print_invoice2()
        On Error Resume Next
        Dim Report As New inv_a4()
        ' The logo and company names are filled only when v_hed_1_t is True. Otherwise the header
        ' cells keep whatever the report designer put in them.
        If v_hed_1_t = True Then
            If System.IO.File.Exists(logopath) = True Then
                Report.Pic.Image = LogoImage()
            End If
            Report.copmpany_a.Text = copmpany_a_t
            Report.copmpany_e.Text = copmpany_e_t
            Report.eta.Text = eta_t
            Report.ete.Text = ete_t

        End If
        Report.fs_code.Text() = fs_code.Text()
        ' The account's tax number is looked up with the same criteria up to three times. The
        ' number is added on a second, labelled line only when it is neither DBNull nor empty, and
        ' the other two branches print just code and name.
        If Not IsDBNull(DLookup("tax_nom", "acounts", AccountCodeCriteria())) = True Then
            If Not (String.IsNullOrEmpty(DLookup("tax_nom", "acounts", AccountCodeCriteria()))) Then
                Report.ac_name.Text() = ac_code0.Text & " : " & ac_name0.Text & vbCrLf & " رقم ضريبي : " & DLookup("tax_nom", "acounts", AccountCodeCriteria()).ToString
            Else
                Report.ac_name.Text() = ac_code0.Text & " : " & ac_name0.Text
            End If
        Else
            Report.ac_name.Text() = ac_code0.Text & " : " & ac_name0.Text
        End If

        Report.fs_date.Text() = s_date.Text()
        Report.fs_total.Text() = fs_total.Text()
        Report.fs_khasm_c.Text() = fs_khasm_c.Text

        Report.fs_madfo.Text() = fs_madfo.Text
        Report.fs_baki.Text() = fs_baki.Text
        Report.user_name.Text() = My.Settings.user_in
        Report.fs_memo.Text = fs_memo.Text
        ' The invoice-level tax is copied from the form here, unlike the receipt, which works out
        ' 5% of fs_safi_a itself.
        Report.f_tax.Text = f_tax.Text

        ' report
        Dim SQL As String = ""

        Dim Ds As New DataSet

        ' Same safii rule as the receipt: sf_sale minus sf_khasm_c per unit.
        SQL = "SELECT * , sf_sale - sf_khasm_c / sf_count AS safii from  sf_sale "
        SQL += " WHERE id_ky = @id_ky"
        Dim Da As New SqlDataAdapter(SQL, Conn)
        Da.SelectCommand.Parameters.AddWithValue("@id_ky", id_ky.Text)

        Ds.Clear()
        Da.Fill(Ds, "sf_sale")
        Report.DataAdapter = Da
        Report.DataMember = "sf_sale"
        Report.DataSource = Ds
        ' This layout binds the plain item name, with no serials appended.
        Dim fb As DevExpress.XtraReports.UI.XRBinding = New DevExpress.XtraReports.UI.XRBinding("Text", Ds, "sf_sale.sf_k_name")
        Report.sf_k_name.DataBindings.Add(fb)
        Dim fr As DevExpress.XtraReports.UI.XRBinding = New DevExpress.XtraReports.UI.XRBinding("Text", Ds, "sf_sale.sf_count")
        Report.sf_count.DataBindings.Add(fr)
        Dim fn As DevExpress.XtraReports.UI.XRBinding = New DevExpress.XtraReports.UI.XRBinding("Text", Ds, "sf_sale.safii")
        Report.sf_sale.DataBindings.Add(fn)
        Dim fj As DevExpress.XtraReports.UI.XRBinding = New DevExpress.XtraReports.UI.XRBinding("Text", Ds, "sf_sale.sf_a_total")
        Report.sf_a_total.DataBindings.Add(fj)
        Dim ft As DevExpress.XtraReports.UI.XRBinding = New DevExpress.XtraReports.UI.XRBinding("Text", Ds, "sf_sale.sf_tax")
        Report.sf_tax.DataBindings.Add(ft)
        Dim fk As DevExpress.XtraReports.UI.XRBinding = New DevExpress.XtraReports.UI.XRBinding("Text", Ds, "sf_sale.sf_total")
        Report.sf_total.DataBindings.Add(fk)


        Report.PrinterName = u_invoice_printer
        AddHandler Report.PrintingSystem.StartPrint, New PrintDocumentEventHandler(AddressOf ReportOnStartPrint)
        If p_v_t = True Then
            Report.ShowPreview()
        Else
            Report.Print()
        End If

    End Sub
    Sub print_invoice3()
        On Error Resume Next
        ' inv_a4_1 takes every header value from the query, so it prints the invoice as stored,
        ' not as currently shown on the form.
        Dim Report As New inv_a4_1()

        ' report
        Dim SQL As String = ""

        Dim Ds As New DataSet

        ' The INNER JOIN repeats the f_sale header columns on each line row, which lets header
        ' cells bind to them. An invoice with no stored lines returns no rows, so its header cells
        ' are blank as well. tax_1 is the tax per unit, e.g. 15 on 3 units gives 5; an sf_count of
        ' 0 makes SQL Server raise a divide-by-zero error.
        SQL = "SELECT f_sale.fs_code, f_sale.fs_date, f_sale.ac_code, f_sale.ac_name, f_sale.fs_total,f_sale.fs_khasm_p, f_sale.fs_khasm_c, f_sale.fs_safi, f_sale.f_tax, f_sale.fs_safi_a, "
        SQL += "f_sale.fs_madfo, f_sale.fs_baki, sf_sale.sf_k_code, sf_sale.sf_k_name, sf_sale.sf_k_unit_name, sf_sale.sf_count, sf_sale.sf_sale, sf_sale.sf_b_total, sf_sale.sf_khasm_c, "
        SQL += "sf_sale.sf_a_total, sf_sale.sf_tax, sf_sale.sf_total ,sf_sale.sf_tax/sf_sale.sf_count as tax_1 FROM f_sale INNER JOIN sf_sale ON dbo.f_sale.id_ky = dbo.sf_sale.id_ky "
        SQL += " WHERE f_sale.id_ky = @id_ky"
        Dim Da As New SqlDataAdapter(SQL, Conn)
        Da.SelectCommand.Parameters.AddWithValue("@id_ky", id_ky.Text)

        Ds.Clear()
        Da.Fill(Ds, "sf_sale")
        Report.DataAdapter = Da
        Report.DataMember = "sf_sale"
        Report.DataSource = Ds
        Dim fv As DevExpress.XtraReports.UI.XRBinding = New DevExpress.XtraReports.UI.XRBinding("Text", Ds, "sf_sale.fs_code")
        Report.fs_code.DataBindings.Add(fv)

        Dim fb As DevExpress.XtraReports.UI.XRBinding = New DevExpress.XtraReports.UI.XRBinding("Text", Ds, "sf_sale.ac_name")
        Report.ac_name.DataBindings.Add(fb)
        ' The quoted slashes keep '/' literal whatever the culture's date separator is, giving
        ' day/month/four-digit year.
        Dim fm As DevExpress.XtraReports.UI.XRBinding = New DevExpress.XtraReports.UI.XRBinding("Text", Ds, "sf_sale.fs_date", "{0:dd'/'MM'/'yyyy}")
        Report.fs_date.DataBindings.Add(fm)

        Dim fx As DevExpress.XtraReports.UI.XRBinding = New DevExpress.XtraReports.UI.XRBinding("Text", Ds, "sf_sale.ac_code")
        Report.ac_code.DataBindings.Add(fx)
        Dim fr1 As DevExpress.XtraReports.UI.XRBinding = New DevExpress.XtraReports.UI.XRBinding("Text", Ds, "sf_sale.fs_total")
        Report.fs_total.DataBindings.Add(fr1)
        Dim fn1 As DevExpress.XtraReports.UI.XRBinding = New DevExpress.XtraReports.UI.XRBinding("Text", Ds, "sf_sale.fs_khasm_c")
        Report.fs_khasm_c.DataBindings.Add(fn1)
        Dim flk As DevExpress.XtraReports.UI.XRBinding = New DevExpress.XtraReports.UI.XRBinding("Text", Ds, "sf_sale.fs_safi_a")
        Report.fs_safi_a.DataBindings.Add(flk)
        Dim fj As DevExpress.XtraReports.UI.XRBinding = New DevExpress.XtraReports.UI.XRBinding("Text", Ds, "sf_sale.f_tax")
        Report.f_tax.DataBindings.Add(fj)

        ' This parses as (fs_safi_a.Text = 0) = False. The text is converted to a number for the
        ' comparison, so fs_safi_a_text is filled only for a non-zero amount. Non-numeric text
        ' raises an error that On Error Resume Next skips. The value used is the form's, not the
        ' stored fs_safi_a bound above.
        If fs_safi_a.Text = 0 = False Then
            Report.fs_safi_a_text.Text = CON.ConvertToArabic(CDbl(fs_safi_a.Text))
        End If
        Dim objsf_k_code As DevExpress.XtraReports.UI.XRBinding = New DevExpress.XtraReports.UI.XRBinding("Text", Ds, "sf_sale.sf_k_code")
        Report.sf_k_code.DataBindings.Add(objsf_k_code)

        Dim objsf_k_unit_name As DevExpress.XtraReports.UI.XRBinding = New DevExpress.XtraReports.UI.XRBinding("Text", Ds, "sf_sale.sf_k_unit_name")
        Report.sf_k_unit_name.DataBindings.Add(objsf_k_unit_name)

        Dim objsf_k_name As DevExpress.XtraReports.UI.XRBinding = New DevExpress.XtraReports.UI.XRBinding("Text", Ds, "sf_sale.sf_k_name")
        Report.sf_k_name.DataBindings.Add(objsf_k_name)

        Dim objsf_count As DevExpress.XtraReports.UI.XRBinding = New DevExpress.XtraReports.UI.XRBinding("Text", Ds, "sf_sale.sf_count")
        Report.sf_count.DataBindings.Add(objsf_count)

        Dim objsf_sale As DevExpress.XtraReports.UI.XRBinding = New DevExpress.XtraReports.UI.XRBinding("Text", Ds, "sf_sale.sf_sale")
        Report.sf_sale.DataBindings.Add(objsf_sale)

        ' The per-unit tax is shown in the sf_tax cell, not the line's total tax. With "#.00#", 5
        ' prints as "5.00" and 2.125 as "2.125".
        Dim tax_1 As DevExpress.XtraReports.UI.XRBinding = New DevExpress.XtraReports.UI.XRBinding("Text", Ds, "sf_sale.tax_1", "{0:#.00#}")
        Report.sf_tax.DataBindings.Add(tax_1)

        Dim objsf_total As DevExpress.XtraReports.UI.XRBinding = New DevExpress.XtraReports.UI.XRBinding("Text", Ds, "sf_sale.sf_total")
        Report.sf_total.DataBindings.Add(objsf_total)


        Report.PrinterName = u_invoice_printer
        AddHandler Report.PrintingSystem.StartPrint, New PrintDocumentEventHandler(AddressOf ReportOnStartPrint)

        If p_v_t = True Then
            Report.ShowPreview()
        Else
            Report.Print()
        End If

    End Sub
    Sub print_invoice4()
        On Error Resume Next
        Dim Report As New inv_a4_2_tall

        ' report
        Report.user_name.Text() = My.Settings.user_in
        ' DBNull.ToString returns an empty string, so an account with no tax number prints an
        ' empty tax_nom cell.
        Report.tax_nom.Text() = NZ(DLookup("tax_nom", "acounts", AccountCodeCriteria()).ToString)
        Dim SQL As String = ""

        Dim Ds As New DataSet

        ' This is the same joined query as inv_a4_1 with fs_memo added; the memo is bound further
        ' down.
        SQL = "SELECT f_sale.fs_code,f_sale.fs_memo, f_sale.fs_date, f_sale.ac_code, f_sale.ac_name, f_sale.fs_total,f_sale.fs_khasm_p, f_sale.fs_khasm_c, f_sale.fs_safi, f_sale.f_tax, f_sale.fs_safi_a, "
        SQL += "f_sale.fs_madfo, f_sale.fs_baki, sf_sale.sf_k_code, sf_sale.sf_k_name, sf_sale.sf_k_unit_name, sf_sale.sf_count, sf_sale.sf_sale, sf_sale.sf_b_total, sf_sale.sf_khasm_c, "
        SQL += "sf_sale.sf_a_total, sf_sale.sf_tax, sf_sale.sf_total ,sf_sale.sf_tax/sf_sale.sf_count as tax_1 FROM f_sale INNER JOIN sf_sale ON dbo.f_sale.id_ky = dbo.sf_sale.id_ky "
        SQL += " WHERE f_sale.id_ky = @id_ky"
        Dim Da As New SqlDataAdapter(SQL, Conn)
        Da.SelectCommand.Parameters.AddWithValue("@id_ky", id_ky.Text)

        Ds.Clear()
        Da.Fill(Ds, "sf_sale")
        Report.DataAdapter = Da
        Report.DataMember = "sf_sale"
        Report.DataSource = Ds
        Dim fv As DevExpress.XtraReports.UI.XRBinding = New DevExpress.XtraReports.UI.XRBinding("Text", Ds, "sf_sale.fs_code")
        Report.fs_code.DataBindings.Add(fv)

        Dim fb As DevExpress.XtraReports.UI.XRBinding = New DevExpress.XtraReports.UI.XRBinding("Text", Ds, "sf_sale.ac_name")
        Report.ac_name.DataBindings.Add(fb)
        Dim fm As DevExpress.XtraReports.UI.XRBinding = New DevExpress.XtraReports.UI.XRBinding("Text", Ds, "sf_sale.fs_date", "{0:dd'/'MM'/'yyyy}")
        Report.fs_date.DataBindings.Add(fm)

        Dim fx As DevExpress.XtraReports.UI.XRBinding = New DevExpress.XtraReports.UI.XRBinding("Text", Ds, "sf_sale.ac_code")
        Report.ac_code.DataBindings.Add(fx)
        Dim fr1 As DevExpress.XtraReports.UI.XRBinding = New DevExpress.XtraReports.UI.XRBinding("Text", Ds, "sf_sale.fs_total")
        Report.fs_total.DataBindings.Add(fr1)
        Dim fn1 As DevExpress.XtraReports.UI.XRBinding = New DevExpress.XtraReports.UI.XRBinding("Text", Ds, "sf_sale.fs_khasm_c")
        Report.fs_khasm_c.DataBindings.Add(fn1)
        Dim fs As DevExpress.XtraReports.UI.XRBinding = New DevExpress.XtraReports.UI.XRBinding("Text", Ds, "sf_sale.fs_safi")
        Report.fs_safi.DataBindings.Add(fs)

        Dim flk As DevExpress.XtraReports.UI.XRBinding = New DevExpress.XtraReports.UI.XRBinding("Text", Ds, "sf_sale.fs_safi_a")
        Report.fs_safi_a.DataBindings.Add(flk)
        Dim fj As DevExpress.XtraReports.UI.XRBinding = New DevExpress.XtraReports.UI.XRBinding("Text", Ds, "sf_sale.f_tax")
        Report.f_tax.DataBindings.Add(fj)
        ' The tax number is written into sf_b_total's text, and the same cell is bound to the
        ' sf_b_total column below.
        Report.sf_b_total.Text() = NZ(DLookup("tax_nom", "acounts", AccountCodeCriteria()))

        ' Same non-zero check as in print_invoice3, again reading the form's fs_safi_a rather than
        ' the stored value.
        If fs_safi_a.Text = 0 = False Then
            Report.fs_safi_a_text.Text = CON.ConvertToArabic(CDbl(fs_safi_a.Text))
        End If
        Dim objsf_k_code As DevExpress.XtraReports.UI.XRBinding = New DevExpress.XtraReports.UI.XRBinding("Text", Ds, "sf_sale.sf_k_code")
        Report.sf_k_code.DataBindings.Add(objsf_k_code)

        Dim objsf_k_unit_name As DevExpress.XtraReports.UI.XRBinding = New DevExpress.XtraReports.UI.XRBinding("Text", Ds, "sf_sale.sf_k_unit_name")
        Report.sf_k_unit_name.DataBindings.Add(objsf_k_unit_name)

        Dim objsf_k_name As DevExpress.XtraReports.UI.XRBinding = New DevExpress.XtraReports.UI.XRBinding("Text", Ds, "sf_sale.sf_k_name")
        Report.sf_k_name.DataBindings.Add(objsf_k_name)

        Dim objsf_count As DevExpress.XtraReports.UI.XRBinding = New DevExpress.XtraReports.UI.XRBinding("Text", Ds, "sf_sale.sf_count")
        Report.sf_count.DataBindings.Add(objsf_count)

        Dim objsf_sale As DevExpress.XtraReports.UI.XRBinding = New DevExpress.XtraReports.UI.XRBinding("Text", Ds, "sf_sale.sf_sale")
        Report.sf_sale.DataBindings.Add(objsf_sale)

        ' Unlike inv_a4_1, this layout shows the line's amount before discount, the line discount
        ' and the amount after it, alongside count and price.
        Dim fn12 As DevExpress.XtraReports.UI.XRBinding = New DevExpress.XtraReports.UI.XRBinding("Text", Ds, "sf_sale.sf_b_total")
        Report.sf_b_total.DataBindings.Add(fn12)

        Dim fn1sf As DevExpress.XtraReports.UI.XRBinding = New DevExpress.XtraReports.UI.XRBinding("Text", Ds, "sf_sale.sf_khasm_c")
        Report.sf_khasm_c.DataBindings.Add(fn1sf)

        Dim flnk As DevExpress.XtraReports.UI.XRBinding = New DevExpress.XtraReports.UI.XRBinding("Text", Ds, "sf_sale.sf_a_total")
        Report.sf_a_total.DataBindings.Add(flnk)


        Dim fmemo As DevExpress.XtraReports.UI.XRBinding = New DevExpress.XtraReports.UI.XRBinding("Text", Ds, "sf_sale.fs_memo")
        Report.fs_memo.DataBindings.Add(fmemo)


        ' Output goes the same way as in the other layouts: to the invoice printer with the
        ' StartPrint handler attached, previewed when p_v_t is True.
        Report.PrinterName = u_invoice_printer
        AddHandler Report.PrintingSystem.StartPrint, New PrintDocumentEventHandler(AddressOf ReportOnStartPrint)

        If p_v_t = True Then
            Report.ShowPreview()
        Else
            Report.Print()
        End If

    End Sub
End Class
