' Edits invoice lines, totals, saving, printing and numbering for the f_re_purch form.
' Button12_Click copies the selected dg row into edit_count. On OK it recomputes discount, tax,
' cost and profit, writes them back to the row and refreshes the header totals. Button3_Click
' passes the header totals to a new f_sumery dialog; on OK it copies the results back, sets
' c_print, calls sav, prints a roll or A4 layout, then resets the form and calls maxid_sales for
' the next code. Both print routines load detail rows by id_ky and register ReportOnStartPrint so
' the copy count applies.
Imports System.Data.SqlClient
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraReports

Partial Public Class f_re_purch
    Inherits System.Windows.Forms.Form

    Private Sub Button12_Click(sender As Object, e As EventArgs) Handles Button12.Click
        ' Works only on the first selected row; with no selection it shows a message and changes
        ' nothing.
        If dg.SelectedRows.Count > 0 Then
            With edit_count
                .Lbl1.Text = dg.SelectedRows(0).Cells("sf_k_name").Value
                .k_khasm0.Text = dg.SelectedRows(0).Cells("sf_khasm_p").Value
                .k_khasm0_c.Text = dg.SelectedRows(0).Cells("sf_khasm_c").Value
                .sf_count.Text = dg.SelectedRows(0).Cells("sf_count").Value
                .sf_sale.Text = dg.SelectedRows(0).Cells("sf_sale").Value
                .sf_total.Text = dg.SelectedRows(0).Cells("sf_total").Value
                ' n_count and n_price start as the row's current count and price, and the dialog
                ' reads its new values back from them on OK.
                .n_count.Text = dg.SelectedRows(0).Cells("sf_count").Value
                .n_price.Text = dg.SelectedRows(0).Cells("sf_sale").Value
                .sf_b_total.Text = dg.SelectedRows(0).Cells("sf_b_total").Value
                .sf_tax.Text = dg.SelectedRows(0).Cells("sf_tax").Value
                ' The tax flag and the tax rate come from the kinds table by the row's item code,
                ' with quotes escaped by SqlLiteral.
                .k_tax.Checked = DLookup("tax", "kinds", "k_code ='" & SqlLiteral(dg.SelectedRows(0).Cells("sf_k_code").Value) & "'")
                .k_tax_valu.Text = DLookup("k_tax_valu", "kinds", "k_code ='" & SqlLiteral(dg.SelectedRows(0).Cells("sf_k_code").Value) & "'")
                .f.Text = "f_re_purch"
                If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                    ' Recomputes from the dialog values, for example count 4, price 25, discount
                    ' 10 percent: k_khasm0_c is 4*25*10/100 = 10, sf_b_total is 100 and sf_total
                    ' is 90.
                    .sf_count.Text = NZ(.n_count.Text)
                    .sf_sale.Text = NZ(.n_price.Text)
                    .k_khasm0_c.Text = (.sf_count.Text * .sf_sale.Text * NZ(.k_khasm0.Text)) / 100
                    .sf_b_total.Text = .sf_count.Text * .sf_sale.Text
                    .sf_total.Text = .sf_b_total.Text - NZ(.k_khasm0_c.Text)
                    ' Tax applies only when both tax_ok0 and the item's flag are set; at a 15
                    ' percent rate the example gives 90*15/100 = 13.5, otherwise 0.
                    If tax_ok0 = True Then
                        If .k_tax.Checked = True Then
                            .sf_tax.Text = (.sf_total.Text * .k_tax_valu.Text) / 100
                        Else
                            .sf_tax.Text = 0
                        End If
                    Else
                        .sf_tax.Text = 0
                    End If
                    ' sf_a_total receives the after-discount amount before tax (90 in the
                    ' example), while sf_total is recomputed with tax added: 100 - 10 + 13.5 =
                    ' 103.5.
                    dg.SelectedRows(0).Cells("sf_count").Value = .sf_count.Text
                    dg.SelectedRows(0).Cells("sf_khasm_p").Value = .k_khasm0.Text
                    dg.SelectedRows(0).Cells("sf_khasm_c").Value = .k_khasm0_c.Text
                    dg.SelectedRows(0).Cells("sf_sale").Value = .sf_sale.Text
                    dg.SelectedRows(0).Cells("sf_b_total").Value = .sf_b_total.Text
                    dg.SelectedRows(0).Cells("sf_tax").Value = .sf_tax.Text
                    dg.SelectedRows(0).Cells("sf_a_total").Value = .sf_total.Text
                    dg.SelectedRows(0).Cells("sf_total").Value = .sf_b_total.Text - .k_khasm0_c.Text + .sf_tax.Text

                    ' Picks the cost source by u_p_cost and sets the profit sf_reph to sf_total
                    ' minus sf_cost; a value other than "1", "2" or "3" leaves both cells as they
                    ' were.
                    Select Case u_p_cost
                        Case "1"
                            ' The unit price found in f_in for this item code and unit name is
                            ' multiplied by the row count.
                            dg.SelectedRows(0).Cells("sf_cost").Value = NZ(DLookup("k_uint_puy", "f_in", "k_code='" & SqlLiteral(dg.SelectedRows(0).Cells("sf_k_code").Value) & "' and k_unit_name ='" & SqlLiteral(dg.SelectedRows(0).Cells("sf_k_unit_name").Value) & "'")) * dg.SelectedRows(0).Cells("sf_count").Value
                            dg.SelectedRows(0).Cells("sf_reph").Value = dg.SelectedRows(0).Cells("sf_total").Value - dg.SelectedRows(0).Cells("sf_cost").Value
                        Case "2"
                            ' The sf_cost value that DLast returns from sub_purch for this item
                            ' and unit is multiplied by the row count.
                            dg.SelectedRows(0).Cells("sf_cost").Value = NZ(DLast("oto", "sf_cost", "sub_purch", "sf_k_code='" & SqlLiteral(dg.SelectedRows(0).Cells("sf_k_code").Value) & "' and sf_k_unit_name='" & SqlLiteral(dg.SelectedRows(0).Cells("sf_k_unit_name").Value) & "'")) * dg.SelectedRows(0).Cells("sf_count").Value
                            dg.SelectedRows(0).Cells("sf_reph").Value = dg.SelectedRows(0).Cells("sf_total").Value - dg.SelectedRows(0).Cells("sf_cost").Value
                        Case "3"
                            ' The purch_av average is rounded to two decimals before multiplying,
                            ' so 12.346 at count 4 gives 12.35*4 = 49.4.
                            dg.SelectedRows(0).Cells("sf_cost").Value = Math.Round(NZ(DLookup("av", "purch_av", "sf_k_code= '" & SqlLiteral(dg.SelectedRows(0).Cells("sf_k_code").Value) & "' and sf_k_unit_name= '" & SqlLiteral(dg.SelectedRows(0).Cells("sf_k_unit_name").Value) & "'")), 2) * dg.SelectedRows(0).Cells("sf_count").Value
                            dg.SelectedRows(0).Cells("sf_reph").Value = dg.SelectedRows(0).Cells("sf_total").Value - dg.SelectedRows(0).Cells("sf_cost").Value
                    End Select
                    ' The header totals are rebuilt from gerTotal over the whole grid, so they
                    ' reflect every row, not just the edited one. The value for index 9 is
                    ' formatted to two decimals before it is subtracted.
                    fs_total.Text = gerTotal(dg, 7) - Val(gerTotal(dg, 9)).ToString("#.00")
                    ' The header discount fs_khasm_c is subtracted from the grid total, and the
                    ' net result is mirrored into fs_safi and fs_safi_a.
                    TotalAmount.Text = CDbl(gerTotal(dg, 12)) - NZ(fs_khasm_c.Text)
                    fs_safi.Text = TotalAmount.Text
                    fs_safi_a.Text = TotalAmount.Text
                    unit_count.Text = CDbl(gerTotal(dg, 5))
                    f_tax.Text = CDbl(gerTotal(dg, 11))
                    ' With the first payment-method value the paid amount is set to the net, so
                    ' the balance becomes 0. With the second, the paid amount is kept and only the
                    ' balance is recomputed.
                    If fs_pmethod.EditValue = "نقدي" Then
                        fs_madfo.Text = fs_safi.Text
                        fs_baki.Text = NZ(fs_safi.Text) - NZ(fs_madfo.Text)
                    ElseIf fs_pmethod.EditValue = "آجل" Then
                        fs_baki.Text = NZ(fs_safi.Text) - NZ(fs_madfo.Text)
                    End If
                    .n_count.Text = ""
                End If
            End With
        Else
            msgbox_f0("اختر صنف للتعديل عليه")
        End If
    End Sub

    Private Sub fs_khasm_c_Click(sender As Object, e As EventArgs)
        ' Shows the shared f_sumery instance with the current totals; nothing is read back after
        ' it closes.
        With f_sumery
            .fs_total.Text = fs_total.Text
            .fs_khasm_p.Text = fs_khasm_p.Text
            .fs_khasm_c.Text = fs_khasm_c.Text
            .fs_safi.Text = fs_safi.Text
            .cash.Text = fs_madfo.Text
            .fs_baki.Text = fs_baki.Text
            .ShowDialog()
        End With
    End Sub

    Private Sub Button39_Click(sender As Object, e As EventArgs)
        ' Same display as fs_khasm_c_Click: totals go into f_sumery and no values come back.
        With f_sumery
            .fs_total.Text = fs_total.Text
            .fs_khasm_p.Text = fs_khasm_p.Text
            .fs_khasm_c.Text = fs_khasm_c.Text
            .fs_safi.Text = fs_safi.Text
            .cash.Text = fs_madfo.Text
            .fs_baki.Text = fs_baki.Text
            .ShowDialog()
        End With
    End Sub


    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        ' A fresh f_sumery is created for each call and disposed at the end, so no state carries
        ' over between invoices.
        Dim summary As New f_sumery
        With summary
            ' Fills the dialog's box_name list from acounts before copying the form's current
            ' selection into it.
            ComboBoxData_non(.box_name, "acounts", "ac_name", "ac_kind='صندوق'", "ac_name")
            .box_name.Text = box_name.Text
            .fs_total.Text = fs_total.Text
            .fs_khasm_p.Text = fs_khasm_p.Text
            .fs_khasm_c.Text = fs_khasm_c.Text
            .fs_safi_a.Text = fs_safi_a.Text
            .fs_safi.Text = fs_safi.Text
            .cash.Text = fs_madfo.Text
            .fs_baki.Text = fs_baki.Text
            .f.Text = "f_re_purch"
            .cash.Text = cash.Text
            .net.Text = net.Text
            .resale.Text = resale.Text
            .pcash.Text = pcash.Text
            .back.Text = back.Text
            .fs_madfo.Text = fs_madfo.Text
            .tax.Text = f_tax.Text
            ' Button1 and resale are disabled in the dialog for this form, and focus starts on
            ' pcash.
            .Button1.Enabled = False
            .resale.Enabled = False
            .pcash.Focus()
            Dim cprint As Boolean
            If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                TotalAmount.Text = .fs_safi_a.Text
                fs_total.Text = .fs_total.Text
                fs_khasm_p.Text = .fs_khasm_p.Text
                ' The discount and the balance are reformatted to two decimals as they come back
                ' from the dialog.
                fs_khasm_c.Text = CDec(.fs_khasm_c.Text).ToString("#.00")
                fs_safi.Text = .fs_safi.Text
                fs_safi_a.Text = .fs_safi_a.Text
                fs_madfo.Text = .fs_madfo.Text
                fs_baki.Text = CDec(.fs_baki.Text).ToString("#.00")
                cash.Text = .cash.Text
                net.Text = .net.Text
                resale.Text = .resale.Text
                pcash.Text = .pcash.Text
                back.Text = .back.Text
                ' Profit is the grid's gerTotal for index 14 minus the header discount, formatted
                ' to two decimals.
                fs_reph.Text = (Val(gerTotal(dg, 14)) - Val(NZ(fs_khasm_c.Text))).ToString("#.00")
                box_name.Text = .box_name.Text
                ' c_print must be set before printing because ReportOnStartPrint reads it as the
                ' copy count.
                c_print = u_print_count
                ' The print choice is captured before sav runs, and it decides whether anything is
                ' printed.
                cprint = .cprint.Checked
                sav()
                If cprint = True Then
                    ' The layout is chosen by the re_purch_kind string; any other value prints
                    ' nothing.
                    If re_purch_kind = "ورقة رول" Then
                        print_invoice()
                    ElseIf re_purch_kind = "ورقة كاملة a4" Then
                        print_invoice2()
                    End If
                End If

                ' After saving, the form is reset for a new invoice. Date and time are set to now,
                ' the default account and tax flag are restored, and maxid_sales assigns the next
                ' code.
                s_date.EditValue = Date.Today
                s_time.EditValue = DateTime.Now
                hala.Text = "new"
                hala2.Text = "جديد"
                maxid_sales()
                ac_code0.Text = nakd_purch
                ac_name0.Text = nakd_purch_t
                ac_tax.Checked = nakd_purch_tax
                cleartxt2()
                unit_count.Text = 0
                ' The data source is detached before Rows.Clear, because WinForms does not allow
                ' clearing rows of a bound grid.
                dg.DataSource = Nothing
                dg.DataMember = Nothing
                dg.Rows.Clear()
                unlok_b()
            End If
        End With
        summary.Dispose()
    End Sub


    Public Sub print_invoice()
        ' The roll report's header labels come from the form fields, and its detail rows come from
        ' sub_re_purch for the current id_ky.
        Dim report As New f_re_purch_rol
        If System.IO.File.Exists(logopath) Then report.Pic.Image = LogoImage()
        report.Lbl1.Text = copmpany_a_t
        report.Lbl2.Text = fs_code.Text
        report.XrBar1.Text = fs_code.Text
        report.Lbl3.Text = s_date.Text & " - " & s_time.Text
        report.Lbl11.Text = fs_safi.Text
        report.Lbl8.Text = fs_total.Text
        report.Lbl9.Text = fs_madfo.Text
        report.Lbl10.Text = fs_khasm_c.Text
        report.Lbl12.Text = unit_count.Text
        report.Lbl4.Text = cash.Text
        report.Lbl5.Text = net.Text
        report.Lbl6.Text = fs_baki.Text
        report.ac_name.Text = ac_name0.Text
        report.user.Text = My.Settings.user_in
        report.Lbl16.Text = eta_t

        Dim sql As String = ""
        Dim DS As New DataSet
        ' safii is the sale price minus the row's discount amount sf_khasm_c spread over sf_count.
        sql = "SELECT * ,sf_sale - sf_khasm_c / sf_count AS safii from  sub_re_purch "
        sql = sql & " WHERE id_ky = @id_ky"
        Dim DA = New SqlDataAdapter(sql, Conn)
        DA.SelectCommand.Parameters.AddWithValue("@id_ky", id_ky.Text)
        DS.Clear()
        DA.Fill(DS, "sub_re_purch")
        ' The adapter, member name and dataset are all given to the report so its detail band
        ' iterates the sub_re_purch table.
        report.DataAdapter = DA
        report.DataMember = "sub_re_purch"
        report.DataSource = DS

        Dim Binding As New XRBinding("Text", DS, "sub_re_purch.sf_k_name")
        report.sf_k_name.DataBindings.Add(Binding)
        Dim Binding3 As New XRBinding("Text", DS, "sub_re_purch.sf_count")
        report.sf_count.DataBindings.Add(Binding3)
        ' The sf_sale cell shows safii, the per-unit price after discount, rather than the raw
        ' sale price.
        Dim Binding4 As New XRBinding("Text", DS, "sub_re_purch.safii")
        report.sf_sale.DataBindings.Add(Binding4)
        Dim Binding5 As New XRBinding("Text", DS, "sub_re_purch.sf_total")
        report.sf_total.DataBindings.Add(Binding5)

        report.PrinterName = u_invoice_printer
        AddHandler report.PrintingSystem.StartPrint, AddressOf ReportOnStartPrint
        ' Print sends the report straight to u_invoice_printer without a preview.
        report.Print()
    End Sub

    Public Sub print_invoice2()
        Dim report As New f_re_purch_a4
        If System.IO.File.Exists(logopath) Then report.Pic.Image = LogoImage()
        report.copmpany.Text = copmpany_a_t
        report.et1.Text = eta_t
        report.fs_code.Text = fs_code.Text
        report.ac_name.Text = ac_code0.Text & " : " & ac_name0.Text
        report.fs_date.Text = s_date.Text
        report.fs_total.Text = fs_total.Text
        report.fs_khasm_c.Text = fs_khasm_c.Text
        report.fs_madfo.Text = fs_madfo.Text
        report.fs_baki.Text = fs_baki.Text
        report.user_name.Text = My.Settings.user_in
        report.fs_memo.Text = fs_memo.Text

        Dim sql As String = ""
        Dim DS As New DataSet
        ' Unlike the roll layout, the whole sf_khasm_c is subtracted from sf_sale without dividing
        ' by count, so 25 and 10 give 15.
        sql = "SELECT * , sf_sale - sf_khasm_c AS safii from  sub_re_purch "
        sql = sql & " WHERE id_ky = @id_ky"
        Dim DA = New SqlDataAdapter(sql, Conn)
        DA.SelectCommand.Parameters.AddWithValue("@id_ky", id_ky.Text)
        DS.Clear()
        DA.Fill(DS, "sub_re_purch")
        report.DataAdapter = DA
        report.DataMember = "sub_re_purch"
        report.DataSource = DS

        Dim Binding As New XRBinding("Text", DS, "sub_re_purch.sf_k_name")
        report.sf_k_name.DataBindings.Add(Binding)
        Dim Binding3 As New XRBinding("Text", DS, "sub_re_purch.sf_count")
        report.sf_count.DataBindings.Add(Binding3)
        ' The A4 layout shows the raw sale price, the discount and safii in separate cells.
        Dim Binding4 As New XRBinding("Text", DS, "sub_re_purch.sf_sale")
        report.sf_sale.DataBindings.Add(Binding4)
        Dim Binding5 As New XRBinding("Text", DS, "sub_re_purch.sf_khasm_c")
        report.sf_khasm_c.DataBindings.Add(Binding5)
        Dim Binding6 As New XRBinding("Text", DS, "sub_re_purch.safii")
        report.safii.DataBindings.Add(Binding6)
        Dim Binding7 As New XRBinding("Text", DS, "sub_re_purch.sf_total")
        report.sf_total.DataBindings.Add(Binding7)

        report.PrinterName = u_invoice_printer
        AddHandler report.PrintingSystem.StartPrint, AddressOf ReportOnStartPrint
        ' Opens a preview; the StartPrint handler still applies c_print when the user prints from
        ' it.
        report.ShowPreview()
    End Sub
    Private Sub ReportOnStartPrint(sender As Object, e As PrintDocumentEventArgs)
        ' Called by the printing system as printing begins, so each print uses the count stored in
        ' c_print.
        e.PrintDocument.PrinterSettings.Copies = c_print
    End Sub

    ''' <summary>
    ''' Doubles single quotes so the value can sit inside a quoted SQL literal; Nothing or DBNull
    ''' becomes an empty string.
    ''' </summary>
    Private Function SqlLiteral(value As Object) As String
        If value Is Nothing OrElse IsDBNull(value) Then Return ""
        Return Convert.ToString(value).Replace("'", "''")
    End Function

    ''' <summary>
    ''' Sets fs_code to the highest numeric fs_code plus one, for example 41 becomes 42.
    ''' </summary>
    Sub maxid_sales()
        Try
            Dim cmdstring As String
            ' When u_separeat is "True", the maximum is taken only over rows whose yr matches
            ' curnt_year, so numbering restarts each year.
            If u_separeat = "True" Then
                cmdstring = "SELECT max(CONVERT(INT, fs_code)) as id FROM f_re_purch  where yr = @yr"
            Else
                cmdstring = "Select max(CONVERT(INT, fs_code)) As id FROM f_re_purch"
            End If
            Dim cmd As New SqlClient.SqlCommand(cmdstring, Conn)
            If u_separeat = "True" Then cmd.Parameters.AddWithValue("@yr", CStr(curnt_year))
            Dim reader As SqlClient.SqlDataReader
            Conn.Open()
            reader = cmd.ExecuteReader()
            reader.Read()
            ' With no matching rows the maximum is NULL and NZ handles it before 1 is added.
            fs_code.Text = NZ(reader("id")) + 1
            reader.Close()
            Conn.Close()

        Catch ex As Exception
            ' On any failure the connection is closed, fs_code is cleared and the error is shown.
            Conn.Close()
            fs_code.Text = ""
            msgbox_f0(ex.Message)

        End Try

    End Sub


End Class
