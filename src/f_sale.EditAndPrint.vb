' Lets the user edit lines already on the sales invoice grid, then saves and prints the invoice.
' One dialog edits an item's serials, description and unit cost. Another edits quantity, price,
' discount and tax, and the grid line is rebuilt from those values. Saving copies the invoice
' totals into a summary dialog and reads them back after OK. It then calls sav, can print, and
' resets the form for the next invoice. Printing picks a report builder from u_print_kind; the
' roll-paper builders reload the saved sf_sale rows by id_ky and bind them to report cells.
Imports DevExpress.LookAndFeel
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraEditors
Imports System.Windows.Forms
Imports DevExpress.Skins
Imports System.Data.OleDb
Imports DevExpress.XtraReports.UI
Imports DevExpress.DataAccess.Sql
Partial Public Class f_sale
    Inherits System.Windows.Forms.Form

    Private Sub Button15_Click(sender As Object, e As EventArgs) Handles Button15.Click
        ' Any failing step is skipped and the next line still runs, so a cell that can't be read
        ' or converted leaves its dialog field as it was.
        On Error Resume Next
        If dg.SelectedRows.Count > 0 Then

            kind_prop.Lbl1.Text = dg.SelectedRows(0).Cells("sf_k_name").Value
            kind_prop.serials.Text = Convert.ToString(dg.SelectedRows(0).Cells("serials").Value)
            kind_prop.shohna.Text = Convert.ToString(dg.SelectedRows(0).Cells("shohna").Value)
            kind_prop.wasf.Text = Convert.ToString(dg.SelectedRows(0).Cells("wasf").Value)
            ' The dialog shows unit cost, because the grid stores line cost: sf_cost 50 over
            ' sf_count 5 shows 10.
            kind_prop.cost.Text = Val(dg.SelectedRows(0).Cells("sf_cost").Value) / Val(dg.SelectedRows(0).Cells("sf_count").Value)
            kind_prop.frm.Text = "edit"
            kind_prop.f.Text = "f_sale"
            If (kind_prop.ShowDialog() = DialogResult.OK) Then
                ' kind_prop is reused as a shared instance, so its fields keep old text until they
                ' are overwritten above on each open.
                dg.SelectedRows(0).Cells("serials").Value = kind_prop.serials.Text
                dg.SelectedRows(0).Cells("shohna").Value = kind_prop.shohna.Text
                dg.SelectedRows(0).Cells("wasf").Value = kind_prop.wasf.Text
                ' Cost is written back only when serial use is on and the entered cost is a
                ' non-zero number.
                If u_use_serial = True AndAlso IsNumeric(kind_prop.cost.Text) AndAlso Not kind_prop.cost.Text = 0 Then
                    ' The unit cost goes back to a line cost and the profit follows: a cost of 12
                    ' with count 5 stores 60, and with sf_a_total 90, sf_reph becomes 30.
                    dg.SelectedRows(0).Cells("sf_cost").Value = Val(kind_prop.cost.Text) * Val(dg.SelectedRows(0).Cells("sf_count").Value)
                    dg.SelectedRows(0).Cells("sf_reph").Value = CDbl(dg.SelectedRows(0).Cells("sf_a_total").Value) - CDbl(dg.SelectedRows(0).Cells("sf_cost").Value)

                End If
            End If
        Else
            msgbox_f0("اختر صنف للتعديل عليه")
        End If

    End Sub
    Private Sub Button12_Click(sender As Object, e As EventArgs) Handles Button12.Click
        If dg.SelectedRows.Count > 0 Then
            ' The dialog is loaded from the selected row; n_count and n_price are the fields the
            ' user edits, while sf_count and sf_sale hold the original values.
            edit_count.Lbl1.Text = dg.SelectedRows(0).Cells("sf_k_name").Value
            edit_count.k_khasm0.Text = dg.SelectedRows(0).Cells("sf_khasm_p").Value
            edit_count.k_khasm0_c.Text = dg.SelectedRows(0).Cells("sf_khasm_c").Value
            edit_count.sf_count.Text = dg.SelectedRows(0).Cells("sf_count").Value
            edit_count.sf_sale.Text = dg.SelectedRows(0).Cells("sf_sale").Value
            edit_count.sf_total.Text = dg.SelectedRows(0).Cells("sf_total").Value
            edit_count.n_count.Text = dg.SelectedRows(0).Cells("sf_count").Value
            edit_count.n_price.Text = dg.SelectedRows(0).Cells("sf_sale").Value
            edit_count.sf_a_total.Text = dg.SelectedRows(0).Cells("sf_a_total").Value
            edit_count.sf_b_total.Text = dg.SelectedRows(0).Cells("sf_b_total").Value
            edit_count.sf_tax.Text = dg.SelectedRows(0).Cells("sf_tax").Value
            ' Single quotes are doubled so the item code can sit inside the quoted criteria text
            ' used by the two lookups below.
            Dim k_code_lit As String = Convert.ToString(dg.SelectedRows(0).Cells("sf_k_code").Value).Replace("'", "''")
            ' The item's taxable flag and tax rate are read from its kinds record, not from the
            ' grid row.
            edit_count.k_tax.Checked = DLookup("tax", "kinds", "k_code ='" & k_code_lit & "'")

            edit_count.k_tax_valu.Text = (DLookup("k_tax_valu", "kinds", "k_code ='" & k_code_lit & "'"))

            edit_count.cost.Text = Val(dg.SelectedRows(0).Cells("sf_cost").Value) / Val(dg.SelectedRows(0).Cells("sf_count").Value)
            edit_count.f.Text = "f_sale"
            ' The cursor is placed in the quantity box before the modal dialog opens, so the user
            ' can type over the old count at once.
            edit_count.n_count.Focus()
            edit_count.n_count.SelectAll()

            If (edit_count.ShowDialog() = DialogResult.OK) Then
                ' NZ is applied to the edited count and price before the arithmetic below; the
                ' text fields are multiplied through late-bound string-to-number conversion.
                edit_count.sf_count.Text = NZ(edit_count.n_count.Text)
                edit_count.sf_sale.Text = NZ(edit_count.n_price.Text)
                ' The discount amount comes from the percentage: count 4, price 25 and 10 percent
                ' give 4*25*10/100 = 10.
                edit_count.k_khasm0_c.Text = (edit_count.sf_count.Text * edit_count.sf_sale.Text * NZ(edit_count.k_khasm0.Text)) / 100

                ' Continuing the example, the pre-discount total is 100, and both sf_a_total and
                ' sf_total become 100 - 10 = 90.
                edit_count.sf_b_total.Text = edit_count.sf_count.Text * edit_count.sf_sale.Text
                edit_count.sf_a_total.Text = (edit_count.sf_count.Text * edit_count.sf_sale.Text) - CDbl(NZ(edit_count.k_khasm0_c.Text))
                edit_count.sf_total.Text = edit_count.sf_b_total.Text - NZ(edit_count.k_khasm0_c.Text)

                ' Tax applies only when tax is enabled globally, the item is taxable and ac_tax is
                ' unchecked. Otherwise it is 0.
                If tax_ok0 = True Then
                    If edit_count.k_tax.Checked = True And ac_tax.Checked = False Then
                        ' With a 14 percent rate, the tax is 90*14/100 = 12.6.
                        edit_count.sf_tax.Text = edit_count.sf_total.Text * edit_count.k_tax_valu.Text / 100
                    Else
                        edit_count.sf_tax.Text = 0

                    End If
                Else
                    edit_count.sf_tax.Text = 0
                End If

                dg.SelectedRows(0).Cells("sf_count").Value = edit_count.sf_count.Text
                dg.SelectedRows(0).Cells("sf_khasm_p").Value = edit_count.k_khasm0.Text
                dg.SelectedRows(0).Cells("sf_khasm_c").Value = edit_count.k_khasm0_c.Text

                dg.SelectedRows(0).Cells("sf_sale").Value = CDbl(edit_count.sf_sale.Text)
                dg.SelectedRows(0).Cells("sf_b_total").Value = edit_count.sf_b_total.Text
                dg.SelectedRows(0).Cells("sf_a_total").Value = edit_count.sf_a_total.Text
                dg.SelectedRows(0).Cells("sf_tax").Value = edit_count.sf_tax.Text

                ' The grid total is the line total plus tax, computed as numbers: 100 - 10 + 12.6
                ' = 102.6, stored as "102.60". Under the "#.00" format a value below 1 has no
                ' leading digit, so 0 shows as ".00".
                dg.SelectedRows(0).Cells("sf_total").Value = (edit_count.sf_b_total.Text - edit_count.k_khasm0_c.Text + edit_count.sf_tax.Text).ToString("#.00")

                ' The line cost is rebuilt from the unit cost in the dialog times the new count,
                ' so the profit in sf_reph follows the changed quantity.
                dg.SelectedRows(0).Cells("sf_cost").Value = Val(edit_count.cost.Text) * Val(dg.SelectedRows(0).Cells("sf_count").Value)
                dg.SelectedRows(0).Cells("sf_reph").Value = CDbl(dg.SelectedRows(0).Cells("sf_a_total").Value) - CDbl(dg.SelectedRows(0).Cells("sf_cost").Value)

                ' Invoice-level totals are recalculated after the row changes.
                sum_all_invoice()
                edit_count.n_count.Text = ""
            End If
        Else
            msgbox_f0("اختر صنف للتعديل عليه")
        End If
    End Sub

    ''' <summary>
    ''' Copies the invoice totals into the shared f_sumery instance and shows it; nothing is read
    ''' back from it afterwards.
    ''' </summary>
    Private Sub fs_khasm_c_Click(sender As Object, e As EventArgs)
        f_sumery.fs_total.Text = fs_total.Text
        f_sumery.fs_khasm_p.Text = fs_khasm_p.Text
        f_sumery.fs_khasm_c.Text = fs_khasm_c.Text
        f_sumery.fs_safi.Text = fs_safi.Text
        f_sumery.cash.Text = fs_madfo.Text
        f_sumery.fs_baki.Text = fs_baki.Text
        f_sumery.ShowDialog()
    End Sub

    Private Sub Button39_Click(sender As Object, e As EventArgs)

        f_sumery.fs_total.Text = fs_total.Text
        f_sumery.fs_khasm_p.Text = fs_khasm_p.Text
        f_sumery.fs_khasm_c.Text = fs_khasm_c.Text
        f_sumery.fs_safi.Text = fs_safi.Text
        f_sumery.cash.Text = fs_madfo.Text
        f_sumery.fs_baki.Text = fs_baki.Text
        f_sumery.ShowDialog()
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        ' An invoice with no grid rows is refused before any dialog opens.
        If dg.RowCount > 0 Then
        Else
            msgbox_f0("لا يمكن حفظ فاتورة لا تحتوي على أصناف")
            Exit Sub
        End If
        Dim un As String = 1
        ' For a new invoice when u_cash is set, the full net amount counts as paid and the
        ' remainder is 0.
        If hala.Text = "new" Then
            If u_cash Then
                fs_madfo.Text = fs_safi_a.Text
                cash.Text = fs_safi_a.Text
                fs_baki.Text = 0
                pcash.Text = fs_safi_a.Text
            End If
        End If

        ' A new summary form is created here, unlike the shared instance used above, and it is
        ' disposed at the end of the method whether or not OK was pressed.
        Dim f As New f_sumery
        ' The box list is filled from acounts rows whose ac_kind matches a fixed label, ordered by
        ' ac_name.
        ComboBoxData_non(f.box_name, "acounts", "ac_name", "ac_kind='صندوق'", "ac_name")
        f.box_name.Text = box_name.Text
        f.fs_total.Text = fs_total.Text
        f.fs_khasm_p.Text = fs_khasm_p.Text
        f.fs_khasm_c.Text = fs_khasm_c.Text
        f.fs_safi_a.Text = fs_safi_a.Text
        f.fs_safi.Text = fs_safi.Text
        f.cash.Text = fs_madfo.Text
        f.fs_baki.Text = fs_baki.Text
        f.f.Text = "f_sale"
        ' f.cash is set a second time; this value from cash.Text replaces the fs_madfo value set
        ' above.
        f.cash.Text = cash.Text
        f.net.Text = net.Text
        f.resale.Text = resale.Text
        f.pcash.Text = pcash.Text
        f.back.Text = back.Text
        f.fs_madfo.Text = fs_madfo.Text
        f.tax.Text = f_tax.Text
        f.pcash.Focus()

        ' On OK, the totals as adjusted in the dialog become the form's values; on cancel the form
        ' is left unchanged.
        If (f.ShowDialog() = DialogResult.OK) Then
            TotalAmount.Text = f.fs_safi_a.Text
            fs_total.Text = f.fs_total.Text
            fs_khasm_p.Text = f.fs_khasm_p.Text
            ' Discount and remainder are re-formatted to two decimals through Decimal, so
            ' non-numeric text here raises an error.
            fs_khasm_c.Text = CDec(f.fs_khasm_c.Text).ToString("#.00")
            fs_safi.Text = f.fs_safi.Text
            fs_safi_a.Text = f.fs_safi_a.Text
            fs_madfo.Text = f.fs_madfo.Text
            fs_baki.Text = CDec(f.fs_baki.Text).ToString("#.00")
            cash.Text = f.cash.Text
            net.Text = f.net.Text
            resale.Text = f.resale.Text
            pcash.Text = f.pcash.Text
            back.Text = f.back.Text
            box_name.Text = f.box_name.Text
            ' Invoice profit is the grid total of column index 14 less the invoice discount, e.g.
            ' 120 - 10 gives "110.00".
            fs_reph.Text = (Val(gerTotal(dg, 14)) - Val(NZ(fs_khasm_c.Text))).ToString("#.00")
            c_print = u_print_count

            Dim prn_truii As Boolean = f.cprint.Checked
            ' sav runs before printing because the print builders reload the lines from the
            ' sf_sale table by id_ky and would find nothing unsaved.
            sav()

            If prn_truii = True Then
                print_out()


            End If

            ' This reset prepares a fresh invoice: current date and time, "new" state, the next
            ' id, cleared fields and an empty grid.
            s_date.EditValue = Date.Today
            s_time.EditValue = DateTime.Now
            hala.Text = "new"
            hala2.Text = "جديد"
            maxid_sales()
            Call cleartxt2()
            unit_count.Text = 0
            ' DataSource is removed first because a data-bound DataGridView does not allow
            ' Rows.Clear.
            dg.DataSource = Nothing
            dg.DataMember = Nothing
            dg.Rows.Clear()

            unlok_b()
            ' The default cash customer and its tax setting are restored for the next invoice.
            ac_code0.Text = nakd
            ac_name0.Text = nakd_t
            ac_tax.Checked = nakd_tax


        End If
        f.Dispose()
    End Sub



    Sub print_out()

        ' u_print_kind is matched against fixed labels; a value that matches none of them prints
        ' nothing.
        If u_print_kind = "ورقة رول" Then
            print_invoice()
        ElseIf u_print_kind = "ورقة رول2" Then
            print_invoice_2()
        ElseIf u_print_kind = "ورقة كاملة a4" Then
            print_invoice2()
        ElseIf u_print_kind = "طباعة نقطية A4" Then
            print_invoice3()
        ElseIf u_print_kind = "طباعة نقطية A4-2" Then
            print_invoice4()
        ElseIf u_print_kind = "ورقة كاملة a4_2" Then
            print_invoice5()
        ElseIf u_print_kind = "ورقة كاملة a4_3" Then
            print_invoice6()
        ElseIf u_print_kind = "فاتورة نطاق المملكة" Then
            print_invoice7()
        ElseIf u_print_kind = "فاتورة أصناف شاملة الضريبة بدون تفعيل" Then
            print_invoice_8()
        End If

    End Sub


    Sub print_invoice()
        ' Errors at any step are skipped, so a missing logo, query failure or printer problem does
        ' not interrupt the caller after saving.
        On Error Resume Next

        Dim rep As New inv_rol
        ' The logo is loaded only when the file at logopath exists, so the picture is otherwise
        ' left empty.
        If (System.IO.File.Exists(logopath)) Then
            rep.Pic.Image = LogoImage()
        End If

        rep.Lbl1.Text = copmpany_a_t
        rep.Lbl2.Text = fs_code.Text
        ' The barcode encodes the same invoice code shown as text.
        rep.XrBar1.Text = fs_code.Text

        rep.Lbl3.Text = s_date.Text & " - " & s_time.Text
        rep.Lbl11.Text = fs_safi_a.Text
        rep.f_tax.Text = f_tax.Text
        rep.Lbl8.Text = fs_total.Text
        rep.Lbl9.Text = fs_madfo.Text
        rep.Lbl10.Text = fs_khasm_c.Text
        rep.Lbl12.Text = unit_count.Text
        rep.Lbl4.Text = cash.Text
        rep.Lbl5.Text = net.Text
        rep.Lbl6.Text = fs_baki.Text
        rep.Lbl7.Text = resale.Text
        rep.user.Text = My.Settings.user_in
        rep.ac_name.Text = ac_name0.Text
        rep.Lbl16.Text = eta_t
        rep.tax_1.Text = tax_file0

        Dim sql As String = ""
        Dim ds As New System.Data.DataSet()
        ' safii is the unit price less the line discount per unit.
        sql = "SELECT * ,sf_sale - sf_khasm_c / sf_count AS safii from  sf_sale "
        sql = sql + " WHERE id_ky = @id_ky"

        ' The lines are selected by the invoice's id_ky through a parameter, not by text joined
        ' into the SQL.
        Dim da = New SqlClient.SqlDataAdapter(sql, Conn)
        da.SelectCommand.Parameters.AddWithValue("@id_ky", id_ky.Text)
        ds.Clear()
        da.Fill(ds, "sf_sale")
        ' The report and the cell bindings below both use the "sf_sale" table in ds, so each
        ' detail row prints one invoice line.
        rep.DataAdapter = da
        rep.DataMember = "sf_sale"
        rep.DataSource = ds

        Dim bind As New XRBinding("Text", ds, "sf_sale.sf_k_name")
        rep.sf_k_name.DataBindings.Add(bind)

        Dim bind2 As New XRBinding("Text", ds, "sf_sale.sf_count")
        rep.sf_count.DataBindings.Add(bind2)

        Dim bind3 As New XRBinding("Text", ds, "sf_sale.safii")
        rep.sf_sale.DataBindings.Add(bind3)

        Dim bind4 As New XRBinding("Text", ds, "sf_sale.sf_total")
        rep.sf_total.DataBindings.Add(bind4)

        ' The target printer comes from u_invoice_printer, and ReportOnStartPrint is attached to
        ' the start of printing.
        rep.PrinterName = u_invoice_printer

        AddHandler rep.PrintingSystem.StartPrint, AddressOf ReportOnStartPrint

        ' When tax is disabled, the tax value and its caption are printed in white rather than
        ' removed.
        If tax_ok0 = False Then
            rep.f_tax.ForeColor = Color.White
            rep.X1.ForeColor = Color.White
        End If
        ' p_v_t chooses between a preview window and direct printing.
        If p_v_t = True Then
            rep.ShowPreview()
        Else
            rep.Print()

        End If

    End Sub

    ''' <summary>
    ''' Builds the second roll layout, which differs from print_invoice by the taz line, the paid
    ''' and change fields, and item names that include serials.
    ''' </summary>
    Sub print_invoice_2()
        On Error Resume Next

        Dim rep As New inv_rol_2
        If (System.IO.File.Exists(logopath)) Then
            rep.Pic.Image = LogoImage()
        End If
        rep.Lbl1.Text = copmpany_a_t
        rep.taz.Text = taz_t
        rep.Lbl2.Text = fs_code.Text
        rep.XrBar1.Text = fs_code.Text

        rep.Lbl3.Text = s_date.Text & " - " & s_time.Text
        rep.Lbl11.Text = fs_safi_a.Text
        rep.f_tax.Text = f_tax.Text
        rep.Lbl8.Text = fs_total.Text
        rep.Lbl9.Text = fs_madfo.Text
        rep.Lbl10.Text = fs_khasm_c.Text
        rep.Lbl12.Text = unit_count.Text
        rep.Lbl4.Text = cash.Text
        rep.Lbl5.Text = net.Text
        rep.Lbl6.Text = fs_baki.Text
        rep.Lbl7.Text = resale.Text
        rep.pcash.Text = pcash.Text
        rep.back.Text = back.Text
        rep.user.Text = My.Settings.user_in
        rep.ac_name.Text = ac_name0.Text
        rep.Lbl16.Text = eta_t
        rep.tax_1.Text = tax_file0


        Dim sql As String = ""
        Dim ds As New System.Data.DataSet()
        ' ssr joins the item name and its serials with a space, and this is what the name cell
        ' shows.
        sql = "SELECT * ,sf_sale - sf_khasm_c / sf_count AS safii ,sf_sale.sf_k_name + ' ' + sf_sale.serials as ssr from  sf_sale "
        sql = sql + " WHERE id_ky = @id_ky"

        Dim da = New SqlClient.SqlDataAdapter(sql, Conn)
        ' The same id_ky parameter as print_invoice limits the rows to the current saved invoice.
        da.SelectCommand.Parameters.AddWithValue("@id_ky", id_ky.Text)
        ds.Clear()
        da.Fill(ds, "sf_sale")
        rep.DataAdapter = da
        rep.DataMember = "sf_sale"
        rep.DataSource = ds

        Dim bind As New XRBinding("Text", ds, "sf_sale.ssr")
        rep.sf_k_name.DataBindings.Add(bind)

        Dim bind2 As New XRBinding("Text", ds, "sf_sale.sf_count")
        rep.sf_count.DataBindings.Add(bind2)

        Dim bind3 As New XRBinding("Text", ds, "sf_sale.safii")
        rep.sf_sale.DataBindings.Add(bind3)

        Dim bind4 As New XRBinding("Text", ds, "sf_sale.sf_total")
        rep.sf_total.DataBindings.Add(bind4)


        rep.PrinterName = u_invoice_printer

        AddHandler rep.PrintingSystem.StartPrint, AddressOf ReportOnStartPrint


        ' As in print_invoice, disabled tax is hidden by white text, and p_v_t picks preview or
        ' print.
        If tax_ok0 = False Then
            rep.f_tax.ForeColor = Color.White
            rep.X1.ForeColor = Color.White
        End If
        If p_v_t = True Then
            rep.ShowPreview()
        Else
            rep.Print()

        End If

    End Sub

End Class
