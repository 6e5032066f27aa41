' Lets the user edit lines of the invoice grid dg, recomputes the invoice totals from the grid,
' runs the payment summary dialog, then saves, optionally prints and resets the form for the next
' invoice. Button15 and Button12 change the selected row, and Button12 then calls sum_all_invoice
' to refresh the total labels from grid columns. Button3 passes those totals through a new
' f_sumery dialog and copies the results back. It then sets c_print, calls sav, picks
' print_invoice or print_invoice2 by re_sale_kind, and calls maxid_sales to number the new
' invoice. The handlers share the dg grid, the form's text controls and module globals such as
' Conn and c_print.
Imports System.Data.SqlClient
Imports welnerex.mod_main
Imports welnerex.Mod2
Imports welnerex.GlobalVariables
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraBars

Partial Public Class re_sale
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Opens kind_prop filled from the first selected row and, on OK, writes serials, shohna and
    ''' wasf back into that row. On Error Resume Next makes any failing statement be skipped
    ''' silently, so a bad cell value leaves the rest of the edit running.
    ''' </summary>
    Private Sub Button15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button15.Click
        On Error Resume Next
        If dg.SelectedRows.Count > 0 Then
            kind_prop.Lbl1.Text = dg.SelectedRows(0).Cells.Item("sf_k_name").Value
            kind_prop.serials.Text = Convert.ToString(dg.SelectedRows(0).Cells.Item("serials").Value)
            kind_prop.shohna.Text = Convert.ToString(dg.SelectedRows(0).Cells.Item("shohna").Value)
            kind_prop.wasf.Text = Convert.ToString(dg.SelectedRows(0).Cells.Item("wasf").Value)
            ' Shows unit cost as total cost over count, e.g. sf_cost 30 and sf_count 3 show 10.
            ' Val returns Double, so a zero count gives Infinity or NaN rather than an error.
            kind_prop.cost.Text = Val(dg.SelectedRows(0).Cells.Item("sf_cost").Value) / Val(dg.SelectedRows(0).Cells.Item("sf_count").Value)
            kind_prop.frm.Text = "edit"
            kind_prop.f.Text = "re_sale"
            If kind_prop.ShowDialog() = DialogResult.OK Then
                dg.SelectedRows(0).Cells.Item("serials").Value = kind_prop.serials.Text
                dg.SelectedRows(0).Cells.Item("shohna").Value = kind_prop.shohna.Text
                dg.SelectedRows(0).Cells.Item("wasf").Value = kind_prop.wasf.Text
                ' Cost is written back only when serials are in use and the edited cost is a
                ' non-zero number; otherwise the stored sf_cost and profit stay as they were.
                If u_use_serial AndAlso IsNumeric(kind_prop.cost.Text) AndAlso kind_prop.cost.Text <> 0 Then
                    ' Turns the edited unit cost back into a row total, e.g. 12 × count 3 = 36,
                    ' and sf_reph becomes the after-discount total minus that cost, e.g. 40 − 36 =
                    ' 4.
                    dg.SelectedRows(0).Cells.Item("sf_cost").Value = Val(kind_prop.cost.Text) * Val(dg.SelectedRows(0).Cells.Item("sf_count").Value)
                    dg.SelectedRows(0).Cells.Item("sf_reph").Value = dg.SelectedRows(0).Cells.Item("sf_a_total").Value - dg.SelectedRows(0).Cells.Item("sf_cost").Value
                End If
            End If
        Else
            msgbox_f0("اختر صنف للتعديل عليه")
        End If
    End Sub
    ''' <summary>
    ''' Edits count and price of the selected row through edit_count, then recomputes discount,
    ''' totals, tax, cost and profit for that row. There is no error handler here, so non-numeric
    ''' text in the dialog throws.
    ''' </summary>
    Private Sub Button12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button12.Click
        If dg.SelectedRows.Count > 0 Then
            edit_count.Lbl1.Text = dg.SelectedRows(0).Cells.Item("sf_k_name").Value
            edit_count.k_khasm0.Text = dg.SelectedRows(0).Cells.Item("sf_khasm_p").Value
            edit_count.k_khasm0_c.Text = dg.SelectedRows(0).Cells.Item("sf_khasm_c").Value
            edit_count.sf_count.Text = dg.SelectedRows(0).Cells.Item("sf_count").Value
            edit_count.sf_sale.Text = dg.SelectedRows(0).Cells.Item("sf_sale").Value
            edit_count.sf_total.Text = dg.SelectedRows(0).Cells.Item("sf_total").Value
            ' n_count and n_price are the editable copies; sf_count and sf_sale keep the old
            ' values until OK is pressed.
            edit_count.n_count.Text = dg.SelectedRows(0).Cells.Item("sf_count").Value
            edit_count.n_price.Text = dg.SelectedRows(0).Cells.Item("sf_sale").Value
            edit_count.sf_a_total.Text = dg.SelectedRows(0).Cells.Item("sf_a_total").Value
            edit_count.sf_b_total.Text = dg.SelectedRows(0).Cells.Item("sf_b_total").Value
            edit_count.sf_tax.Text = dg.SelectedRows(0).Cells.Item("sf_tax").Value
            ' Tax flag and rate come from the kinds row with this sf_k_code, with single quotes
            ' doubled so the code is a valid SQL literal.
            edit_count.k_tax.Checked = DLookup("tax", "kinds", "k_code ='" & Replace(dg.SelectedRows(0).Cells.Item("sf_k_code").Value & "", "'", "''") & "'")
            edit_count.k_tax_valu.Text = DLookup("k_tax_valu", "kinds", "k_code ='" & Replace(dg.SelectedRows(0).Cells.Item("sf_k_code").Value & "", "'", "''") & "'")
            edit_count.cost.Text = Val(dg.SelectedRows(0).Cells.Item("sf_cost").Value) / Val(dg.SelectedRows(0).Cells.Item("sf_count").Value)
            edit_count.f.Text = "f_sale"
            edit_count.n_count.Focus()
            edit_count.n_count.SelectAll()
            If edit_count.ShowDialog = Windows.Forms.DialogResult.OK Then
                edit_count.sf_count.Text = NZ(edit_count.n_count.Text)
                edit_count.sf_sale.Text = NZ(edit_count.n_price.Text)
                ' Discount amount comes from the line's percentage, e.g. count 4 × price 25 × 10 /
                ' 100 = 10. Then b_total is 100, a_total 90 and sf_total 90, all through implicit
                ' string-to-number conversion.
                edit_count.k_khasm0_c.Text = edit_count.sf_count.Text * edit_count.sf_sale.Text * NZ(edit_count.k_khasm0.Text) / 100
                edit_count.sf_b_total.Text = edit_count.sf_count.Text * edit_count.sf_sale.Text
                edit_count.sf_a_total.Text = edit_count.sf_count.Text * edit_count.sf_sale.Text - CDbl(NZ(edit_count.k_khasm0_c.Text))
                edit_count.sf_total.Text = edit_count.sf_b_total.Text - NZ(edit_count.k_khasm0_c.Text)
                ' Tax is charged only when tax_ok0 is on and the kind is taxable, e.g. 90 × rate
                ' 14 / 100 = 12.6. Otherwise it is 0.
                If tax_ok0 = True Then
                    If edit_count.k_tax.Checked Then
                        edit_count.sf_tax.Text = edit_count.sf_total.Text * edit_count.k_tax_valu.Text / 100
                    Else
                        edit_count.sf_tax.Text = 0
                    End If
                Else
                    edit_count.sf_tax.Text = 0
                End If
                dg.SelectedRows(0).Cells.Item("sf_count").Value = edit_count.sf_count.Text
                dg.SelectedRows(0).Cells.Item("sf_khasm_p").Value = edit_count.k_khasm0.Text
                dg.SelectedRows(0).Cells.Item("sf_khasm_c").Value = edit_count.k_khasm0_c.Text
                dg.SelectedRows(0).Cells.Item("sf_sale").Value = CDbl(edit_count.sf_sale.Text)
                dg.SelectedRows(0).Cells.Item("sf_b_total").Value = edit_count.sf_b_total.Text
                dg.SelectedRows(0).Cells.Item("sf_a_total").Value = edit_count.sf_a_total.Text
                dg.SelectedRows(0).Cells.Item("sf_tax").Value = edit_count.sf_tax.Text
                ' The grid's sf_total includes tax, unlike edit_count.sf_total: 100 − 10 + 12.6
                ' gives "102.60". The "#.00" format renders zero as ".00".
                dg.SelectedRows(0).Cells.Item("sf_total").Value = (CDbl(edit_count.sf_b_total.Text) - CDbl(edit_count.k_khasm0_c.Text) + CDbl(edit_count.sf_tax.Text)).ToString("#.00")
                ' Cost keeps the unit cost read before the edit, scaled to the new count. Profit
                ' is recomputed from it, and sum_all_invoice then refreshes the invoice totals.
                dg.SelectedRows(0).Cells.Item("sf_cost").Value = Val(edit_count.cost.Text) * Val(dg.SelectedRows(0).Cells.Item("sf_count").Value)
                dg.SelectedRows(0).Cells.Item("sf_reph").Value = dg.SelectedRows(0).Cells.Item("sf_a_total").Value - dg.SelectedRows(0).Cells.Item("sf_cost").Value
                sum_all_invoice()
                edit_count.n_count.Text = ""
            End If
        Else
            msgbox_f0("اختر صنف للتعديل عليه")
        End If
    End Sub
    ''' <summary>
    ''' Rebuilds the invoice labels from the values gerTotal returns for grid column indexes 5, 7,
    ''' 9, 11, 12, 13 and 14, so the grid's column order must match these positions. The
    ''' invoice-level discount fs_khasm_c is subtracted from the net, the grand total and the
    ''' profit.
    ''' </summary>
    Sub sum_all_invoice()
        unit_count.Text = Val(gerTotal(dg, 5))
        ' fs_total is column 7 minus column 9, formatted to two decimals.
        fs_total.Text = (Val(gerTotal(dg, 7)) - Val(gerTotal(dg, 9))).ToString("#.00")
        fs_safi.Text = Val(fs_total.Text) - CDbl(Val(NZ(fs_khasm_c.Text)).ToString("#.00"))
        f_tax.Text = Val(gerTotal(dg, 11)).ToString("#.00")
        TotalAmount.Text = (Val(gerTotal(dg, 12)) - Val(NZ(fs_khasm_c.Text))).ToString("#.00")
        fs_safi_a.Text = Val(TotalAmount.Text).ToString("#.00")
        fs_reph.Text = (Val(gerTotal(dg, 14)) - Val(NZ(fs_khasm_c.Text))).ToString("#.00")
        ' For "نقدي" the paid amount is forced to 0 and the remainder equals the net. For "آجل"
        ' the remainder is net minus paid, e.g. 150 − 50 = "100.00". Any other method leaves
        ' fs_madfo and fs_baki untouched.
        If fs_pmethod.EditValue = "نقدي" Then
            fs_madfo.Text = 0
            fs_baki.Text = Val(NZ(fs_safi_a.Text) - NZ(fs_madfo.Text)).ToString("#.00")
        ElseIf fs_pmethod.EditValue = "آجل" Then
            fs_baki.Text = Val(NZ(fs_safi_a.Text) - NZ(fs_madfo.Text)).ToString("#.00")
        End If
        fs_tak.Text = Val(gerTotal(dg, 13))
    End Sub
    ''' <summary>
    ''' Shows the current totals in the shared f_sumery instance; nothing is copied back after the
    ''' dialog closes.
    ''' </summary>
    Private Sub fs_khasm_c_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        f_sumery.fs_total.Text = fs_total.Text
        f_sumery.fs_khasm_p.Text = fs_khasm_p.Text
        f_sumery.fs_khasm_c.Text = fs_khasm_c.Text
        f_sumery.fs_safi.Text = fs_safi.Text
        f_sumery.cash.Text = fs_madfo.Text
        f_sumery.fs_baki.Text = fs_baki.Text
        f_sumery.ShowDialog()
    End Sub
    ''' <summary>
    ''' Same as fs_khasm_c_Click: a one-way display of the totals in the shared f_sumery instance.
    ''' </summary>
    Private Sub Button39_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        f_sumery.fs_total.Text = fs_total.Text
        f_sumery.fs_khasm_p.Text = fs_khasm_p.Text
        f_sumery.fs_khasm_c.Text = fs_khasm_c.Text
        f_sumery.fs_safi.Text = fs_safi.Text
        f_sumery.cash.Text = fs_madfo.Text
        f_sumery.fs_baki.Text = fs_baki.Text
        f_sumery.ShowDialog()
    End Sub
    ''' <summary>
    ''' Uses a fresh f_sumery, disposed on every path at the end, with its box list filled from
    ''' accounts of kind 'صندوق'. Button1 and resale are disabled so those cannot be changed there.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Dim frm As New f_sumery
        ComboBoxData_non(frm.box_name, "acounts", "ac_name", "ac_kind='صندوق'", "ac_name")
        frm.box_name.Text = box_name.Text
        frm.fs_total.Text = fs_total.Text
        frm.fs_khasm_p.Text = fs_khasm_p.Text
        frm.fs_khasm_c.Text = fs_khasm_c.Text
        frm.fs_safi_a.Text = fs_safi_a.Text
        frm.fs_safi.Text = fs_safi.Text
        frm.cash.Text = fs_madfo.Text
        frm.fs_baki.Text = fs_baki.Text
        frm.f.Text = "re_sale"
        frm.cash.Text = cash.Text
        frm.net.Text = net.Text
        frm.resale.Text = resale.Text
        frm.pcash.Text = pcash.Text
        frm.back.Text = back.Text
        frm.fs_madfo.Text = fs_madfo.Text
        frm.tax.Text = f_tax.Text
        frm.Button1.Enabled = False
        frm.resale.Enabled = False
        frm.pcash.Focus()
        ' Only an OK result copies values back, saves, prints and resets; any other result leaves
        ' the invoice as it was.
        If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
            TotalAmount.Text = frm.fs_safi_a.Text
            fs_total.Text = frm.fs_total.Text
            fs_khasm_p.Text = frm.fs_khasm_p.Text
            fs_khasm_c.Text = CDec(frm.fs_khasm_c.Text).ToString("#.00")
            fs_safi.Text = frm.fs_safi.Text
            fs_safi_a.Text = frm.fs_safi_a.Text
            fs_madfo.Text = frm.fs_madfo.Text
            fs_baki.Text = CDec(frm.fs_baki.Text).ToString("#.00")
            cash.Text = frm.cash.Text
            net.Text = frm.net.Text
            resale.Text = frm.resale.Text
            pcash.Text = frm.pcash.Text
            back.Text = frm.back.Text
            ' Profit is recomputed because the dialog may have changed the invoice discount
            ' fs_khasm_c.
            fs_reph.Text = (Val(gerTotal(dg, 14)) - Val(NZ(fs_khasm_c.Text))).ToString("#.00")
            box_name.Text = frm.box_name.Text
            ' c_print must be set before printing, because ReportOnStartPrint reads it to set the
            ' copy count.
            c_print = u_print_count
            ' The print choice is read from the dialog before sav runs.
            Dim ch As Boolean = frm.cprint.Checked
            sav()
            If ch = True Then
                ' re_sale_kind selects the roll or the A4 layout; any other value prints nothing.
                If re_sale_kind = "ورقة رول" Then
                    print_invoice()
                ElseIf re_sale_kind = "ورقة كاملة a4" Then
                    print_invoice2()
                End If
            End If
            ' Resets the form for a new invoice: current date and time, state "new", the next code
            ' from maxid_sales, and the default account nakd.
            s_date.EditValue = Date.Today
            s_time.EditValue = DateTime.Now
            hala.Text = "new"
            hala2.Text = "جديد"
            maxid_sales()
            cleartxt2()
            ac_code0.Text = nakd
            ac_name0.Text = nakd_t
            ac_tax.Checked = nakd_tax
            unit_count.Text = 0
            ' The data source is detached first, because a WinForms grid's Rows.Clear is not
            ' allowed while it is data-bound.
            dg.DataSource = Nothing
            dg.DataMember = Nothing
            dg.Rows.Clear()
            unlok_b()
        End If
        frm.Dispose()
    End Sub
    ''' <summary>
    ''' Builds the roll report. It loads this invoice's lines from sub_re_sale by id_ky through a
    ''' parameter, binds four line columns, and sends the report straight to u_invoice_printer. The
    ''' logo is set only when the logo file exists.
    ''' </summary>
    Sub print_invoice()

        Dim frm As New re_sale_rol
        If IO.File.Exists(logopath) Then
            frm.Pic.Image = LogoImage()
        End If
        frm.Lbl1.Text = copmpany_a_t
        frm.Lbl2.Text = fs_code.Text
        frm.XrBar1.Text = fs_code.Text
        frm.Lbl3.Text = s_date.Text & " - " & s_time.Text
        frm.Lbl11.Text = fs_safi.Text
        frm.Lbl8.Text = fs_total.Text
        frm.Lbl9.Text = fs_madfo.Text
        frm.Lbl10.Text = fs_khasm_c.Text
        frm.Lbl12.Text = unit_count.Text
        frm.Lbl4.Text = cash.Text
        frm.Lbl5.Text = net.Text
        frm.Lbl6.Text = fs_baki.Text
        frm.user.Text = My.Settings.user_in
        frm.Lbl16.Text = eta_t
        frm.ac_name.Text = ac_name0.Text
        Dim sql As String = ""
        Dim ds As New DataSet
        ' safii is the row's sale price minus its discount per unit, and it is printed in the price
        ' column.
        sql = "SELECT * ,sf_sale - sf_khasm_c / sf_count AS safii from  sub_re_sale "
        ' Example: sf_sale 20 with sf_khasm_c 6 over sf_count 3 prints 18.
        sql = sql & " WHERE id_ky = @id_ky"
        Dim adp1 As New SqlDataAdapter(sql, Conn)
        adp1.SelectCommand.Parameters.AddWithValue("@id_ky", id_ky.Text)
        ds.Clear()
        adp1.Fill(ds, "sub_re_sale")
        ' The bindings use table-qualified names, so DataMember must stay "sub_re_sale" to match
        ' the Fill table name.
        Dim b As New XRBinding("Text", ds, "sub_re_sale.sf_k_name")
        frm.DataAdapter = adp1
        frm.DataMember = "sub_re_sale"
        frm.DataSource = ds
        frm.sf_k_name.DataBindings.Add(b)
        b = New XRBinding("Text", ds, "sub_re_sale.sf_count")
        frm.sf_count.DataBindings.Add(b)
        b = New XRBinding("Text", ds, "sub_re_sale.safii")
        frm.sf_sale.DataBindings.Add(b)
        b = New XRBinding("Text", ds, "sub_re_sale.sf_total")
        frm.sf_total.DataBindings.Add(b)
        frm.PrinterName = u_invoice_printer
        ' The StartPrint handler applies c_print as the number of copies.
        AddHandler frm.PrintingSystem.StartPrint, AddressOf ReportOnStartPrint
        frm.Print()
    End Sub
    ''' <summary>
    ''' Builds the A4 report from the same query, with the header showing "code : name" of the
    ''' account and the memo. It opens a preview instead of printing, so the copy count applies when
    ''' printing from the preview.
    ''' </summary>
    Sub print_invoice2()
        Dim frm As New re_sale_a4
        If IO.File.Exists(logopath) Then
            frm.Pic.Image = LogoImage()
        End If
        frm.copmpany.Text = copmpany_a_t
        frm.et1.Text = eta_t
        frm.fs_code.Text = fs_code.Text
        frm.ac_name.Text = ac_code0.Text & " : " & ac_name0.Text
        frm.fs_date.Text = s_date.Text
        frm.fs_total.Text = fs_total.Text
        frm.fs_khasm_c.Text = fs_khasm_c.Text
        frm.fs_madfo.Text = fs_madfo.Text
        frm.fs_baki.Text = fs_baki.Text
        frm.user_name.Text = My.Settings.user_in
        frm.fs_memo.Text = fs_memo.Text
        Dim sql As String = ""
        Dim ds As New DataSet
        sql = "SELECT *, sf_sale - sf_khasm_c / sf_count AS safii from  sub_re_sale "
        sql = sql & " WHERE id_ky = @id_ky"
        Dim adp1 As New SqlDataAdapter(sql, Conn)
        adp1.SelectCommand.Parameters.AddWithValue("@id_ky", id_ky.Text)
        ds.Clear()
        adp1.Fill(ds, "sub_re_sale")
        Dim b As New XRBinding("Text", ds, "sub_re_sale.sf_k_name")
        frm.DataAdapter = adp1
        frm.DataMember = "sub_re_sale"
        frm.DataSource = ds
        frm.sf_k_name.DataBindings.Add(b)
        b = New XRBinding("Text", ds, "sub_re_sale.sf_count")
        frm.sf_count.DataBindings.Add(b)
        b = New XRBinding("Text", ds, "sub_re_sale.safii")
        frm.sf_sale.DataBindings.Add(b)
        b = New XRBinding("Text", ds, "sub_re_sale.sf_total")
        frm.sf_total.DataBindings.Add(b)
        frm.PrinterName = u_invoice_printer
        AddHandler frm.PrintingSystem.StartPrint, AddressOf ReportOnStartPrint
        frm.ShowPreview()
    End Sub
    ''' <summary>
    ''' Sets the copy count for each print job from c_print.
    ''' </summary>
    Private Sub ReportOnStartPrint(sender As Object,
                                 e As DevExpress.XtraPrinting.PrintDocumentEventArgs)
        e.PrintDocument.PrinterSettings.Copies = c_print
    End Sub
    ''' <summary>
    ''' Sets fs_code to the highest numeric fs_code in re_sale plus one. The search is limited to
    ''' curnt_year when u_separeat is the string "True". CONVERT(INT) fails on a non-numeric code.
    ''' Any failure, including Conn already being open, ends in the Catch, which closes Conn, blanks
    ''' fs_code and shows the message.
    ''' </summary>
    Sub maxid_sales()
        Try
            Dim sql As String
            If u_separeat = "True" Then
                sql = "SELECT max(CONVERT(INT, fs_code)) as id FROM re_sale  where yr = @yr"
            Else
                sql = "Select max(CONVERT(INT, fs_code)) As id FROM re_sale"
            End If
            Dim comm As New SqlCommand(sql, Conn)
            If u_separeat = "True" Then
                comm.Parameters.AddWithValue("@yr", CStr(curnt_year))
            End If
            Conn.Open()
            Dim read As SqlDataReader
            read = comm.ExecuteReader()
            read.Read()
            ' Example: highest existing code 57 gives 58.
            fs_code.Text = NZ(read("id")) + 1
            read.Close()
            Conn.Close()
        Catch ex As Exception
            Conn.Close()
            fs_code.Text = ""
            msgbox_f0(ex.Message)
        End Try
    End Sub
End Class
