' This form code edits a line in the dg grid and recalculates its discount, tax, cost and margin.
' It then refreshes the footer totals and saves, prints and resets the document. Button12_Click
' loads the selected row into the edit_count dialog. On OK it writes recalculated values back, and
' sum_all_invoice runs after that. Button3_Click calls sav, then one of two DevExpress reports,
' each of which reloads the saved sub_ard rows by id_ky, and finally maxid_sales assigns the next
' fs_code. Lookups build SQL text through sql_text, while the report and code queries use
' parameters on the shared Conn.
Imports DevExpress.XtraReports.UI

Partial Public Class ard
    Inherits System.Windows.Forms.Form

    Private Sub Button12_Click(sender As Object, e As EventArgs) Handles Button12.Click
        ' Only the first selected row is edited; with no selection the Else branch shows a message
        ' instead.
        If dg.SelectedRows.Count > 0 Then
            edit_count.Lbl1.Text = dg.SelectedRows(0).Cells("sf_k_name").Value
            edit_count.k_khasm0.Text = dg.SelectedRows(0).Cells("sf_khasm_p").Value
            edit_count.k_khasm0_c.Text = dg.SelectedRows(0).Cells("sf_khasm_c").Value
            edit_count.sf_count.Text = dg.SelectedRows(0).Cells("sf_count").Value
            edit_count.sf_sale.Text = dg.SelectedRows(0).Cells("sf_sale").Value
            edit_count.sf_total.Text = dg.SelectedRows(0).Cells("sf_total").Value
            edit_count.n_count.Text = dg.SelectedRows(0).Cells("sf_count").Value
            edit_count.n_price.Text = dg.SelectedRows(0).Cells("sf_sale").Value
            edit_count.sf_b_total.Text = dg.SelectedRows(0).Cells("sf_b_total").Value
            edit_count.sf_tax.Text = dg.SelectedRows(0).Cells("sf_tax").Value
            ' The taxable flag and rate come from kinds, keyed by the row's sf_k_code with quotes
            ' doubled by sql_text. The Checked assignment depends on the lookup result converting
            ' to Boolean.
            edit_count.k_tax.Checked = DLookup("tax", "kinds", "k_code ='" & sql_text(dg.SelectedRows(0).Cells("sf_k_code").Value) & "'")
            edit_count.k_tax_valu.Text = DLookup("k_tax_valu", "kinds", "k_code ='" & sql_text(dg.SelectedRows(0).Cells("sf_k_code").Value) & "'")
            edit_count.f.Text = "ard"
            ' n_count and n_price start out equal to the row's count and price, and the results
            ' below are read from them after OK. Cancel leaves the row untouched.
            If edit_count.ShowDialog() = DialogResult.OK Then
                edit_count.sf_count.Text = NZ(edit_count.n_count.Text)
                edit_count.sf_sale.Text = NZ(edit_count.n_price.Text)
                ' The discount amount is count times price times the percent in k_khasm0, divided
                ' by 100. For example, 2 at 50 with 10 gives 10, so sf_b_total is 100 and sf_total
                ' is 90. These products rely on implicit conversion of the Text strings, so
                ' non-numeric text raises a cast exception.
                edit_count.k_khasm0_c.Text = (((edit_count.sf_count.Text * edit_count.sf_sale.Text) * NZ(edit_count.k_khasm0.Text) / 100))
                edit_count.sf_b_total.Text = edit_count.sf_count.Text * edit_count.sf_sale.Text
                edit_count.sf_total.Text = edit_count.sf_b_total.Text - NZ(edit_count.k_khasm0_c.Text)
                If GlobalVariables.tax_ok0 = True Then
                    ' Tax applies only when both the global switch and the item's flag are on; a
                    ' rate of 14 on the 90 example gives 12.6.
                    If edit_count.k_tax.Checked = True Then
                        edit_count.sf_tax.Text = edit_count.sf_total.Text() * edit_count.k_tax_valu.Text / 100
                    Else
                        edit_count.sf_tax.Text = 0
                    End If
                Else
                    edit_count.sf_tax.Text = 0
                End If
                ' The grid keeps sf_a_total as the net before tax (90 in the example). The
                ' sf_total cell is written after the cost step, with tax added.
                dg.SelectedRows(0).Cells("sf_count").Value = edit_count.sf_count.Text
                dg.SelectedRows(0).Cells("sf_khasm_p").Value = edit_count.k_khasm0.Text
                dg.SelectedRows(0).Cells("sf_khasm_c").Value = edit_count.k_khasm0_c.Text
                dg.SelectedRows(0).Cells("sf_sale").Value = edit_count.sf_sale.Text
                dg.SelectedRows(0).Cells("sf_b_total").Value = edit_count.sf_b_total.Text
                dg.SelectedRows(0).Cells("sf_tax").Value = edit_count.sf_tax.Text
                dg.SelectedRows(0).Cells("sf_a_total").Value = edit_count.sf_total.Text
                ' u_p_cost picks the unit cost source, which is then multiplied by the row's
                ' count. 1 reads k_uint_puy from f_in, 2 uses DLast over sub_purch, and 3 reads av
                ' from purch_av rounded to 2 places. sf_reph is sf_a_total minus that cost, so 90
                ' with a unit cost of 30 on 2 gives 30. Any other value leaves both cells
                ' unchanged.
                Select Case GlobalVariables.u_p_cost

                    Case "1"
                        dg.SelectedRows(0).Cells("sf_cost").Value = NZ(DLookup("k_uint_puy", "f_in", "k_code='" & sql_text(dg.SelectedRows(0).Cells("sf_k_code").Value) & "' and k_unit_name ='" & sql_text(dg.SelectedRows(0).Cells("sf_k_unit_name").Value) & "'")) * dg.SelectedRows(0).Cells("sf_count").Value
                        dg.SelectedRows(0).Cells("sf_reph").Value = CDbl(dg.SelectedRows(0).Cells("sf_a_total").Value) - CDbl(dg.SelectedRows(0).Cells("sf_cost").Value)
                    Case "2"
                        dg.SelectedRows(0).Cells("sf_cost").Value = NZ(DLast("oto", "sf_cost", "sub_purch", "sf_k_code='" & sql_text(dg.SelectedRows(0).Cells("sf_k_code").Value) & "' and sf_k_unit_name='" & sql_text(dg.SelectedRows(0).Cells("sf_k_unit_name").Value) & "'")) * dg.SelectedRows(0).Cells("sf_count").Value
                        dg.SelectedRows(0).Cells("sf_reph").Value = CDbl(dg.SelectedRows(0).Cells("sf_a_total").Value) - CDbl(dg.SelectedRows(0).Cells("sf_cost").Value)
                    Case "3"
                        dg.SelectedRows(0).Cells("sf_cost").Value = Math.Round(NZ(DLookup("av", "purch_av", "sf_k_code= '" & sql_text(dg.SelectedRows(0).Cells("sf_k_code").Value) & "' and sf_k_unit_name= '" & sql_text(dg.SelectedRows(0).Cells("sf_k_unit_name").Value) & "'")), 2) * dg.SelectedRows(0).Cells("sf_count").Value
                        dg.SelectedRows(0).Cells("sf_reph").Value = CDbl(dg.SelectedRows(0).Cells("sf_a_total").Value) - CDbl(dg.SelectedRows(0).Cells("sf_cost").Value)
                End Select
                ' sf_total is b_total less the discount plus tax, so the example gives 100 - 10 +
                ' 12.6 = 102.6.
                dg.SelectedRows(0).Cells("sf_total").Value = edit_count.sf_b_total.Text - edit_count.k_khasm0_c.Text + edit_count.sf_tax.Text

                ' The footer values read dg by column index through gerTotal, so reordering the
                ' grid columns changes them. The "#.00" format drops the leading zero below one,
                ' so 0.5 shows as .50.
                fs_total.Text = ((Convert.ToDouble(gerTotal(dg, 7))) - (Val(gerTotal(dg, 9)))).ToString("#.00")
                ' The net is the gerTotal of index 12 minus the invoice-level discount held in
                ' fs_khasm_c.
                TotalAmount.Text = (Convert.ToDouble(gerTotal(dg, 12)) - NZ(fs_khasm_c.Text))
                fs_safi.Text = TotalAmount.Text
                unit_count.Text = Convert.ToDouble(gerTotal(dg, 5))
                f_tax.Text = Convert.ToDouble(gerTotal(dg, 11))
                ' A cash sale sets the paid amount to the net and a deferred one recomputes the
                ' remainder; sum_all_invoice below then sets both again as Button1 does.
                If fs_pmethod.EditValue = "نقدي" Then
                    fs_madfo.Text = (fs_safi.Text)
                    fs_baki.Text = (NZ(fs_safi.Text) - NZ(fs_madfo.Text))
                ElseIf fs_pmethod.EditValue = "آجل" Then
                    fs_baki.Text = (NZ(fs_safi.Text) - NZ(fs_madfo.Text))
                End If
                sum_all_invoice()
                ' Only n_count is cleared here; the other dialog fields are overwritten the next
                ' time the dialog is filled.
                edit_count.n_count.Text = ""
            End If
        Else
            msgbox_f0("اختر صنف للتعديل عليه")
        End If
    End Sub

    ''' <summary>
    ''' Copies the footer values into f_sumery, sending the paid amount fs_madfo into its cash box,
    ''' and shows it modally.
    ''' </summary>
    Private Sub fs_khasm_c_Click(sender As System.Object, e As System.EventArgs)
        f_sumery.fs_total.Text = fs_total.Text
        f_sumery.fs_khasm_p.Text = fs_khasm_p.Text
        f_sumery.fs_khasm_c.Text = fs_khasm_c.Text
        f_sumery.fs_safi.Text = fs_safi.Text
        f_sumery.cash.Text = fs_madfo.Text
        f_sumery.fs_baki.Text = fs_baki.Text
        f_sumery.ShowDialog()
    End Sub
    ''' <summary>
    ''' Performs the same transfer to f_sumery as fs_khasm_c_Click.
    ''' </summary>
    Private Sub Button39_Click(sender As System.Object, e As System.EventArgs)
        f_sumery.fs_total.Text = fs_total.Text
        f_sumery.fs_khasm_p.Text = fs_khasm_p.Text
        f_sumery.fs_khasm_c.Text = fs_khasm_c.Text
        f_sumery.fs_safi.Text = fs_safi.Text
        f_sumery.cash.Text = fs_madfo.Text
        f_sumery.fs_baki.Text = fs_baki.Text
        f_sumery.ShowDialog()
    End Sub
    ''' <summary>
    ''' Saves first so that the reports, which reload sub_ard by id_ky, see the stored rows, then
    ''' resets the form for a new document.
    ''' </summary>
    Private Sub Button3_Click(sender As System.Object, e As System.EventArgs) Handles Button3.Click
        sav()
        ' Roll paper prints straight to the printer and A4 opens a preview. Any other ard_kind
        ' prints nothing, but the reset still runs.
        If GlobalVariables.ard_kind = "ورقة رول" Then
            print_invoice()
        ElseIf GlobalVariables.ard_kind = "ورقة كاملة a4" Then
            print_invoice2()
        End If
        s_date.EditValue = Date.Today
        s_time.EditValue = Now
        hala.Text = "new"
        hala2.Text = "جديد"
        maxid_sales()
        cleartxt2()
        unit_count.Text = 0
        ' DataSource and DataMember are cleared before Rows.Clear because a data-bound
        ' DataGridView does not allow its rows to be removed directly.
        dg.DataSource = Nothing
        dg.DataMember = Nothing
        dg.Rows.Clear()
        unlok_b()
    End Sub
    Sub print_invoice()
        Dim invoiceReport As New ard_rol
        ' The logo is set only when the file at logopath exists, so a missing file leaves the
        ' picture empty instead of failing.
        If System.IO.File.Exists(GlobalVariables.logopath) Then
            invoiceReport.Pic.Image = LogoImage()
        End If
        invoiceReport.Lbl1.Text = GlobalVariables.copmpany_a_t
        invoiceReport.Lbl2.Text = fs_code.Text
        invoiceReport.XrBar1.Text = fs_code.Text
        invoiceReport.Lbl3.Text = s_date.Text & " - " & s_time.Text
        invoiceReport.Lbl11.Text = fs_safi.Text
        invoiceReport.Lbl8.Text = fs_total.Text
        invoiceReport.Lbl10.Text = fs_khasm_c.Text
        invoiceReport.Lbl12.Text = unit_count.Text
        invoiceReport.user.Text = My.Settings.user_in
        invoiceReport.Lbl16.Text = GlobalVariables.eta_t
        Dim sql As String = ""
        Dim ds As New DataSet

        sql = "SELECT * from  sub_ard "
        sql = sql & " WHERE id_ky = @id_ky"
        Dim da As New SqlClient.SqlDataAdapter(sql, Conn)
        ' id_ky is passed as a parameter, and AddWithValue sends it as the string taken from the
        ' text box.
        da.SelectCommand.Parameters.AddWithValue("@id_ky", id_ky.Text)
        ds.Clear()
        da.Fill(ds, "sub_ard")

        invoiceReport.DataAdapter = da
        invoiceReport.DataMember = "sub_ard"

        invoiceReport.DataSource = ds

        ' The binding variables are named after other columns; only the third argument decides the
        ' bound field. Here those fields are name, count, sale and total from the sub_ard table in
        ' ds.
        Dim sf_b_total As New DevExpress.XtraReports.UI.XRBinding("Text", ds, "sub_ard.sf_k_name")
        invoiceReport.sf_k_name.DataBindings.Add(sf_b_total)

        Dim sf_sale As New DevExpress.XtraReports.UI.XRBinding("Text", ds, "sub_ard.sf_count")
        invoiceReport.sf_count.DataBindings.Add(sf_sale)

        Dim sf_count As New DevExpress.XtraReports.UI.XRBinding("Text", ds, "sub_ard.sf_sale")
        invoiceReport.sf_sale.DataBindings.Add(sf_count)

        Dim sf_sa As New DevExpress.XtraReports.UI.XRBinding("Text", ds, "sub_ard.sf_total")
        invoiceReport.sf_total.DataBindings.Add(sf_sa)

        invoiceReport.PrinterName = welnerex.GlobalVariables.u_invoice_printer

        ' The handler sets the copy count when printing starts, and Print sends the report to
        ' PrinterName without a preview.
        AddHandler invoiceReport.PrintingSystem.StartPrint, New DevExpress.XtraPrinting.PrintDocumentEventHandler(AddressOf ReportOnStartPrint)

        invoiceReport.Print()
    End Sub
    Sub print_invoice2()
        Dim invoiceReport As New ard_a4
        ' Company names, tax registration labels and the logo appear only when v_hed_1_t is on.
        If GlobalVariables.v_hed_1_t = True Then
            If System.IO.File.Exists(GlobalVariables.logopath) Then
                invoiceReport.Pic.Image = LogoImage()
            End If
            invoiceReport.copmpany_a.Text = GlobalVariables.copmpany_a_t
            invoiceReport.copmpany_e.Text = GlobalVariables.copmpany_e_t
            invoiceReport.eta.Text = GlobalVariables.eta_t
            invoiceReport.ete.Text = GlobalVariables.ete_t
        End If
        invoiceReport.fs_code.Text = fs_code.Text
        ' The customer's tax number from acounts is added on a second line only when it is neither
        ' DBNull nor empty. The same lookup runs up to three times.
        If Not IsDBNull(DLookup("tax_nom", "acounts", "ac_code= '" & sql_text(ac_code0.Text) & "'")) Then
            If Not String.IsNullOrEmpty(DLookup("tax_nom", "acounts", "ac_code= '" & sql_text(ac_code0.Text) & "'")) Then
                invoiceReport.ac_name.Text = ac_code0.Text & " : " & ac_name0.Text & vbNewLine & " رقم ضريبي : " & DLookup("tax_nom", "acounts", "ac_code= '" & sql_text(ac_code0.Text) & "'").ToString
            Else
                invoiceReport.ac_name.Text = ac_code0.Text & " : " & ac_name0.Text
            End If
        Else
            invoiceReport.ac_name.Text = ac_code0.Text & " : " & ac_name0.Text
        End If

        invoiceReport.fs_date.Text = s_date.Text
        invoiceReport.fs_total.Text = fs_total.Text
        invoiceReport.fs_khasm_c.Text = fs_khasm_c.Text
        invoiceReport.fs_safi_a.Text = fs_madfo.Text
        invoiceReport.fs_safi_a.Text = fs_safi_a.Text
        invoiceReport.user_name.Text = My.Settings.user_in
        invoiceReport.fs_memo.Text = fs_memo.Text
        invoiceReport.f_tax.Text = f_tax.Text

        Dim sql As String = ""
        Dim ds As New DataSet

        ' safii is computed per row as sf_sale - sf_khasm_c / sf_count, for example 10 and 3 on 2 give 8.5. It
        ' is bound to the sf_sale cell.
        sql = "SELECT * , sf_sale - sf_khasm_c / sf_count AS safii from  sub_ard "
        sql = sql & " WHERE id_ky = @id_ky"
        Dim da As New SqlClient.SqlDataAdapter(sql, Conn)
        da.SelectCommand.Parameters.AddWithValue("@id_ky", id_ky.Text)
        ds.Clear()
        ' The result table is named sf_sale, which the DataMember and every binding path below
        ' must match. A row with sf_count 0 makes SQL Server raise a divide-by-zero error, so Fill
        ' throws.
        da.Fill(ds, "sf_sale")

        invoiceReport.DataAdapter = da
        invoiceReport.DataMember = "sf_sale"

        invoiceReport.DataSource = ds
        Dim po_name As New DevExpress.XtraReports.UI.XRBinding("Text", ds, "sf_sale.sf_k_name")
        invoiceReport.sf_k_name.DataBindings.Add(po_name)

        Dim po_khasm_c As New DevExpress.XtraReports.UI.XRBinding("Text", ds, "sf_sale.sf_count")
        invoiceReport.sf_count.DataBindings.Add(po_khasm_c)

        Dim po_cash As New DevExpress.XtraReports.UI.XRBinding("Text", ds, "sf_sale.safii")
        invoiceReport.sf_sale.DataBindings.Add(po_cash)

        ' Unlike the roll report, this one shows sf_a_total and sf_tax beside sf_total.
        Dim po_baki As New DevExpress.XtraReports.UI.XRBinding("Text", ds, "sf_sale.sf_a_total")
        invoiceReport.sf_a_total.DataBindings.Add(po_baki)

        Dim po_safi As New DevExpress.XtraReports.UI.XRBinding("Text", ds, "sf_sale.sf_tax")
        invoiceReport.sf_tax.DataBindings.Add(po_safi)

        Dim sf_tot As New DevExpress.XtraReports.UI.XRBinding("Text", ds, "sf_sale.sf_total")
        invoiceReport.sf_total.DataBindings.Add(sf_tot)

        invoiceReport.PrinterName = welnerex.GlobalVariables.u_invoice_printer

        AddHandler invoiceReport.PrintingSystem.StartPrint, New DevExpress.XtraPrinting.PrintDocumentEventHandler(AddressOf ReportOnStartPrint)
        ' Shows a preview rather than printing; the StartPrint handler still sets the copy count
        ' if the user prints from it.
        invoiceReport.ShowPreview()
    End Sub
    ''' <summary>
    ''' Doubles single quotes so a value fits inside a quoted SQL literal; for example, it's becomes
    ''' it''s. Nothing becomes an empty string through Convert.ToString.
    ''' </summary>
    Private Function sql_text(ByVal value As Object) As String
        Return Convert.ToString(value).Replace("'", "''")
    End Function
    Private Sub ReportOnStartPrint(ByVal sender As Object, ByVal e As DevExpress.XtraPrinting.PrintDocumentEventArgs)
        ' c_print is read when printing starts, so its value at that moment decides the copy
        ' count.
        e.PrintDocument.PrinterSettings.Copies = c_print
    End Sub
    ''' <summary>
    ''' The next fs_code is the largest existing numeric code plus one, so codes 7, 9 and 12 give
    ''' 13. A text maximum would pick 9 and give 10.
    ''' </summary>
    Sub maxid_sales()
        Try
            Dim sql As String
            ' With u_separeat on, only rows whose yr equals curnt_year are counted, so each year's
            ' codes are numbered apart.
            If GlobalVariables.u_separeat = True Then
                ' CONVERT(INT, ...) fails on any non-numeric fs_code. The catch then closes the
                ' connection, clears fs_code and shows the error.
                sql = "SELECT max(CONVERT(INT, fs_code)) as id FROM ard  where yr = @yr"
            Else
                sql = "Select max(CONVERT(INT, fs_code)) As id FROM ard"
            End If
            Dim sqlcom As New SqlClient.SqlCommand(sql, Conn)
            If GlobalVariables.u_separeat = True Then
                sqlcom.Parameters.AddWithValue("@yr", CStr(GlobalVariables.curnt_year))
            End If
            ' Conn must be closed on entry because Open throws on an open connection. It is closed
            ' again on both success and failure.
            Conn.Open()
            Dim dr As SqlClient.SqlDataReader = sqlcom.ExecuteReader()
            dr.Read()
            ' MAX returns NULL when no rows match, and that value passes through NZ before one is
            ' added.
            fs_code.Text = NZ(dr.Item("id")) + 1
            dr.Close()
            Conn.Close()
        Catch ex As Exception
            Conn.Close()
            fs_code.Text = ""
            msgbox_f0(ex.Message)
            Exit Sub
        End Try
    End Sub
End Class
