' Supports a purchase-invoice form: it swaps invoice totals with a summary dialog, edits a
' selected grid line through a dialog, shows an item card with prices and per-store balances,
' opens a barcode list for the invoice, writes changed sale prices back to item units, and checks
' the invoice date's year. Data moves between forms by copying TextBox.Text values in and, after
' an OK result, copying them back. Database work uses the shared Conn, opened before each query
' and closed afterwards, including after errors. A grid line edit recomputes that row's cells
' before sum_all_invoice runs.
Imports System.Data.SqlClient
Imports System.Math
Imports DevExpress.XtraEditors

Partial Public Class f_purch
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Doubles each single quote so text can sit inside a quoted SQL literal, e.g. a'b becomes
    ''' a''b; the &amp; "" turns Nothing into an empty string. The caller still adds the surrounding
    ''' quotes.
    ''' </summary>
    Private Shared Function SqlLiteral(ByVal value As String) As String
        Return (value & "").Replace("'", "''")
    End Function


    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        ' The number 1 is stored as the string "1", so the Case "1" branch runs on every click.
        Dim f As String = 1
        Select Case f
            Case "1"
                Dim ff As New f_sumery
                ComboBoxData_non(ff.box_name, "acounts", "ac_name", "ac_kind='صندوق'", "ac_name")
                ff.box_name.Text = Me.box_name.Text
                ff.fs_total.Text = Me.fs_total.Text
                ff.fs_khasm_p.Text = Me.fs_khasm_p.Text
                ff.fs_khasm_c.Text = Me.fs_khasm_c.Text
                ff.fs_safi_a.Text = Me.fs_safi_a.Text
                ff.fs_safi.Text = Me.fs_safi.Text
                ' ff.cash is assigned again below from Me.cash, so only that later value reaches
                ' the dialog.
                ff.cash.Text = Me.fs_madfo.Text
                ff.fs_baki.Text = Me.fs_baki.Text
                ff.f.Text = "f_purch"
                ff.cash.Text = Me.cash.Text
                ff.net.Text = Me.net.Text
                ff.resale.Text = Me.resale.Text
                ff.pcash.Text = Me.pcash.Text
                ff.back.Text = Me.back.Text
                ff.fs_madfo.Text = Me.fs_madfo.Text
                ff.tax.Text = Me.f_tax.Text
                ff.pcash.Focus()
                ' Values return to this form only on OK; the dialog is disposed either way.
                If ff.ShowDialog = Windows.Forms.DialogResult.OK Then
                    Me.TotalAmount.Text = ff.fs_safi_a.Text
                    Me.fs_total.Text = ff.fs_total.Text
                    Me.fs_khasm_p.Text = ff.fs_khasm_p.Text
                    ' CDec fails on empty or non-numeric text; the "#.00" format gives 12.5 as
                    ' "12.50" and zero as ".00".
                    Me.fs_khasm_c.Text = CDec(ff.fs_khasm_c.Text).ToString("#.00")
                    Me.fs_safi.Text = ff.fs_safi.Text
                    Me.fs_safi_a.Text = ff.fs_safi_a.Text
                    Me.fs_madfo.Text = ff.fs_madfo.Text
                    Me.fs_baki.Text = CDec(ff.fs_baki.Text).ToString("#.00")
                    Me.cash.Text = ff.cash.Text
                    Me.net.Text = ff.net.Text
                    Me.resale.Text = ff.resale.Text
                    Me.pcash.Text = ff.pcash.Text
                    Me.back.Text = ff.back.Text
                    Me.box_name.Text = ff.box_name.Text
                    ' Column 14's grid total less the cash discount, e.g. 120 and 20 give
                    ' "100.00"; Val yields 0 for text that is not a number.
                    Me.fs_reph.Text = (Val(gerTotal(dg, 14)) - Val(NZ(Me.fs_khasm_c.Text))).ToString("#.00")
                End If
                ff.Dispose()
        End Select
    End Sub
    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MsgBox(dg.Item(17, 0).Value)
        MsgBox(dg.Item("setu", 0).Value)
    End Sub

    ''' <summary>
    ''' rep0 adds the cash discount back onto fs_reph, e.g. 100 and 20 give 120; CDbl fails if
    ''' either box is empty.
    ''' </summary>
    Private Sub Button9_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)
        reph_in.rep1.Text = Val(fs_reph.Text)
        reph_in.rep0.Text = CDbl(fs_reph.Text) + CDbl(fs_khasm_c.Text)
        reph_in.Show()
    End Sub

    ''' <summary>
    ''' Runs on every cell format and resets grid-wide colours, so rows alternate between the two
    ''' backgrounds.
    ''' </summary>
    Private Sub dg_CellFormatting(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellFormattingEventArgs) Handles dg.CellFormatting
        With dg
            .RowsDefaultCellStyle.BackColor = Color.Gainsboro
            .AlternatingRowsDefaultCellStyle.BackColor = Color.GhostWhite
        End With
    End Sub

    ''' <summary>
    ''' Builds the item card for the code and unit typed in the first entry row; it does nothing
    ''' when the code box is empty.
    ''' </summary>
    Private Sub Button13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button13.Click
        Dim f As String

        If Not (String.IsNullOrEmpty(k_n_nom0.Text)) Then
            ' Both values are escaped once and reused in every criteria string below.
            Dim code As String = SqlLiteral(k_n_nom0.Text)
            Dim unit As String = SqlLiteral(k_unit_name0.Text)
            f = DLookup("Txte_image", "kinds", "k_code ='" & code & "'")
            memo.a2.Text = DLookup("k_unit_price1", "kind_in", "k_code='" & code & "' and k_unit_name='" & unit & "'")
            memo.a3.Text = DLookup("k_unit_price2", "kind_in", "k_code='" & code & "' and k_unit_name='" & unit & "'")
            memo.a4.Text = DLookup("k_unit_price3", "kind_in", "k_code='" & code & "' and k_unit_name='" & unit & "'")
            ' NZ wraps the lookups that may find no row, so the card shows NZ's result instead of
            ' a missing value.
            memo.a5.Text = NZ(DLast("oto", "sf_sale", "last_sale_for_cust", "sf_k_code='" & code & "' and sf_k_unit_name='" & unit & "'"))
            memo.a6.Text = NZ(DLookup("k_uint_puy", "kind_in", "k_code='" & code & "' and k_unit_name ='" & unit & "'"))
            memo.a7.Text = NZ(DLast("oto", "sf_cost", "sub_purch", "sf_k_code='" & code & "' and sf_k_unit_name='" & unit & "'"))
            ' The average is rounded to two decimals, e.g. 12.345 becomes 12.35 under Math.Round's
            ' default rounding.
            memo.a8.Text = Math.Round(NZ(DLookup("av", "purch_av", "sf_k_code= '" & code & "' and sf_k_unit_name= '" & unit & "'")), 2)
            If Not (String.IsNullOrEmpty(f)) Then
                ' The previous picture is disposed only after the new one is assigned, so the box
                ' never holds a disposed image.
                Dim oldImg As Image = memo.Pic1.Image
                memo.Pic1.Image = Image.FromFile(DLookup2("img_path", "prop") & "\" & f)
                If oldImg IsNot Nothing Then oldImg.Dispose()
            End If
            ' Fills the store balance list for the same code and unit before the card is shown.
            fill_rassed()

            memo.Show()
        End If
    End Sub
    ''' <summary>
    ''' Lists each store's balance for the current item code and unit in the card's list view, one
    ''' row per store.
    ''' </summary>
    Sub fill_rassed()
        Try
            memo.List1.Items.Clear()

            ' Closing an open connection first keeps Open from failing when it is already open.
            If Conn.State = ConnectionState.Open Then Conn.Close()
            Conn.Open()
            Dim cmd As SqlCommand
            Dim da As SqlDataAdapter
            Dim ds As DataSet

            Dim str As String = String.Empty
            str = "SELECT stor_name,raseed,k_nosale from f_in_2 where k_code=@k_code and k_unit_name=@k_unit_name"
            cmd = New SqlCommand(str, Conn)
            cmd.Parameters.AddWithValue("@k_code", k_n_nom0.Text)
            cmd.Parameters.AddWithValue("@k_unit_name", k_unit_name0.Text)
            da = New SqlDataAdapter(cmd)
            ds = New DataSet
            da.Fill(ds, "Table")
            Dim icount As Integer = 0

            ' With no matching rows this is -1, so the loop runs zero times and the list stays
            ' empty.
            Dim icount_rows As Integer = ds.Tables(0).Rows.Count - 1

            For icount = 0 To icount_rows

                Dim item(2) As String
                item(0) = ds.Tables(0).Rows(icount).Item("stor_name").ToString
                item(1) = ds.Tables(0).Rows(icount).Item("raseed").ToString
                ' When k_nosale holds a true value, the balance column shows the fixed label
                ' instead of a quantity.
                If ds.Tables(0).Rows(icount).Item("k_nosale").ToString = True Then item(1) = "صنف خدمي"
                Dim acc_list As New ListViewItem(item)
                memo.List1.Items.Add(acc_list)

            Next
            Conn.Close()
        Catch ex As Exception
            ' Any failure shows the full exception text and still closes the shared connection.
            MsgBox(ex.ToString)
            Conn.Close()
        End Try
    End Sub
    Private Sub dg_CellValueChanged(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)
    End Sub

    ''' <summary>
    ''' Enter opens the account search modally, preset for the supplier kind and seeded with the
    ''' typed name.
    ''' </summary>
    Private Sub ac_name0_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ac_name0.KeyDown
        If e.KeyCode = Keys.Enter Then
            acount_in.frms.Text = "f_purch"
            acount_in.ac_kind00.Text = "مورد"
            acount_in.s1.Text = ac_name0.Text
            acount_in.ShowDialog()
            acount_in.Focus()
            acount_in.s1.Focus()
        End If
    End Sub


    ''' <summary>
    ''' Leaving the count, sale price or pu_k box re-runs chk_tax.
    ''' </summary>
    Private Sub countt_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles countt.Leave
        chk_tax()
    End Sub

    Private Sub sale_p_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sale_p.Leave
        chk_tax()
    End Sub

    Private Sub pu_k_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pu_k.Leave
        chk_tax()
    End Sub

    ''' <summary>
    ''' Loads the selected line into the edit dialog, recomputes that line after OK, and then
    ''' refreshes invoice totals.
    ''' </summary>
    Private Sub Button12_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button12.Click
        If dg.SelectedRows.Count > 0 Then
            edit_count.Lbl1.Text = dg.SelectedRows(0).Cells("sf_k_name").Value
            edit_count.k_khasm0.Text = dg.SelectedRows(0).Cells("sf_khasm_p").Value
            ' Converts the row's cash discount to a per-unit amount, e.g. 30 over a count of 3
            ' gives 10.
            edit_count.k_khasm0_c.Text = dg.SelectedRows(0).Cells("sf_khasm_c").Value / dg.SelectedRows(0).Cells("sf_count").Value
            edit_count.sf_count.Text = dg.SelectedRows(0).Cells("sf_count").Value
            edit_count.sf_sale.Text = dg.SelectedRows(0).Cells("sf_sale").Value
            edit_count.sf_total.Text = dg.SelectedRows(0).Cells("sf_total").Value
            edit_count.n_count.Text = dg.SelectedRows(0).Cells("sf_count").Value
            edit_count.n_price.Text = dg.SelectedRows(0).Cells("sf_sale").Value
            edit_count.sf_a_total.Text = dg.SelectedRows(0).Cells("sf_a_total").Value
            edit_count.sf_b_total.Text = dg.SelectedRows(0).Cells("sf_b_total").Value
            edit_count.sf_tax.Text = dg.SelectedRows(0).Cells("sf_tax").Value

            ' The item's tax flag and rate come from kinds, keyed by the row's item code.
            edit_count.k_tax.Checked = DLookup("tax", "kinds", "k_code ='" & SqlLiteral(dg.SelectedRows(0).Cells("sf_k_code").Value & "") & "'")
            edit_count.k_tax_valu.Text = DLookup("k_tax_valu", "kinds", "k_code ='" & SqlLiteral(dg.SelectedRows(0).Cells("sf_k_code").Value & "") & "'")
            edit_count.f.Text = "f_purch"
            edit_count.n_count.Focus()
            edit_count.n_count.SelectAll()
            If edit_count.ShowDialog = Windows.Forms.DialogResult.OK Then
                edit_count.sf_count.Text = NZ(edit_count.n_count.Text)
                edit_count.sf_sale.Text = NZ(edit_count.n_price.Text)
                ' Cash discount is count × price × percent / 100, e.g. 4 × 25 × 10 / 100 = 10.
                edit_count.k_khasm0_c.Text = (edit_count.sf_count.Text * edit_count.sf_sale.Text * (NZ(edit_count.k_khasm0.Text)) / 100)
                ' With those numbers the gross is 100, and both the after-discount and total
                ' values are 90.
                edit_count.sf_b_total.Text = (edit_count.sf_count.Text * edit_count.sf_sale.Text)
                edit_count.sf_a_total.Text = edit_count.sf_count.Text * edit_count.sf_sale.Text - CDbl(NZ(edit_count.k_khasm0_c.Text))
                edit_count.sf_total.Text = edit_count.sf_b_total.Text - (NZ(edit_count.k_khasm0_c.Text))
                '-----------------------------------------------------------------
                If tax_ok0 = True Then
                    If edit_count.k_tax.Checked = True Then
                        edit_count.sf_tax.Text = (edit_count.sf_total.Text * edit_count.k_tax_valu.Text) / 100
                    Else : edit_count.sf_tax.Text = 0
                    End If
                Else
                    edit_count.sf_tax.Text = 0
                End If
                '-----------------------------------------------------------------
                dg.SelectedRows(0).Cells("sf_count").Value = edit_count.sf_count.Text
                dg.SelectedRows(0).Cells("sf_khasm_p").Value = edit_count.k_khasm0.Text
                dg.SelectedRows(0).Cells("sf_khasm_c").Value = edit_count.k_khasm0_c.Text
                dg.SelectedRows(0).Cells("sf_sale").Value = edit_count.sf_sale.Text
                dg.SelectedRows(0).Cells("sf_b_total").Value = edit_count.sf_b_total.Text
                dg.SelectedRows(0).Cells("sf_a_total").Value = edit_count.sf_a_total.Text
                dg.SelectedRows(0).Cells("sf_tax").Value = edit_count.sf_tax.Text
                ' Row total is gross minus discount plus tax, e.g. 100 − 10 + 13.5 = 103.5.
                dg.SelectedRows(0).Cells("sf_total").Value = edit_count.sf_b_total.Text - edit_count.k_khasm0_c.Text + edit_count.sf_tax.Text
                ' Unit cost is price less the per-unit discount, e.g. 25 − 10 / 4 = 22.5, and
                ' sf_reph below is total minus that cost.
                dg.SelectedRows(0).Cells("sf_cost").Value = edit_count.n_price.Text - (edit_count.k_khasm0_c.Text / edit_count.sf_count.Text)
                dg.SelectedRows(0).Cells("sf_reph").Value = CDbl(dg.SelectedRows(0).Cells("sf_total").Value) - CDbl(dg.SelectedRows(0).Cells("sf_cost").Value)
                sum_all_invoice()
                ' The dialog instance is reused, so the new count is cleared for the next edit.
                edit_count.n_count.Text = ""
            End If
        Else
            ' Shown when no grid row is selected.
            msgbox_f0("اختر صنف للتعديل عليه")
        End If
    End Sub

    ''' <summary>
    ''' On Error Resume Next makes any failing statement below be skipped, and the method carries
    ''' on.
    ''' </summary>
    Private Sub Button9_Click_2(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        On Error Resume Next
        ' Closing an open barcode form first means each click shows a freshly loaded list.
        If Application.OpenForms.OfType(Of p_parcode).Any Then
            p_parcode.Close()
        End If
        ' The query for this invoice's barcode lines, ordered by oto, is stored in str_bar before
        ' k_open is called.
        str_bar = "SELECT * FROM purch_barcode WHERE id_ky='" & SqlLiteral(id_ky.Text) & "' ORDER BY oto"
        ' Columns are bound by hand to the query's field names, so renaming a field needs the
        ' mapping changed here.
        p_parcode.dg.AutoGenerateColumns = False


        p_parcode.dg.Columns("k_code0").DataPropertyName = "sf_k_code"
        p_parcode.dg.Columns("k_name0").DataPropertyName = "sf_k_name"
        p_parcode.dg.Columns("k_unit_name0").DataPropertyName = "sf_k_unit_name"
        p_parcode.dg.Columns("k_unit_price10").DataPropertyName = "k_unit_price1"
        p_parcode.dg.Columns("k_unit_barcode0").DataPropertyName = "k_unit_barcode"
        p_parcode.dg.Columns("countt").DataPropertyName = "sf_count"
        p_parcode.k_open()
        p_parcode.Show()
        p_parcode.dg.ClearSelection()

        ' After loading, the first column is numbered 1 to n in grid order.
        Dim iRowCount As Int32 = p_parcode.dg.RowCount - 1
        For i As Int32 = 0 To iRowCount
            p_parcode.dg.Rows(i).Cells(0).Value = (i + 1)
        Next

    End Sub

    ''' <summary>
    ''' Reports how many lines, counted in div0, carry a sale price that differs from the item card.
    ''' </summary>
    Private Sub topic_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles topic.Click
        msgbox_f0("لديك عدد : " & div0 & " صنف تم تسجيل أسعار بيع لها يختلف عن السعر المسجل في كرت تكويد الصنف تستطيع تحديث كرت الصنف بالأسعار الجديده")
    End Sub
    ''' <summary>
    ''' Writes new_sale into kinds_units for each line marked "dev" and not yet updated, only while
    ''' div0 &gt; 0 and the toggle is off.
    ''' </summary>
    Private Sub Button16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If div0 > 0 Then
            If Toggo.IsOn = False Then
                For i As Integer = 0 To dg.RowCount - 1
                    If dg.Rows(i).Cells("dev").Value = "dev" Then
                        If dg.Rows(i).Cells("up_d").Value = "False" Then
                            Try
                                Dim cmd As New SqlCommand

                                cmd.Connection = Conn
                                cmd.CommandType = CommandType.Text

                                cmd.CommandText = "UPDATE kinds_units SET k_unit_price1=@k_unit_price1 WHERE k_code=@k_code and k_unit_name=@k_unit_name"
                                cmd.Parameters.AddWithValue("@k_unit_price1", dg.Rows(i).Cells("new_sale").Value & "")
                                cmd.Parameters.AddWithValue("@k_code", dg.Rows(i).Cells("sf_k_code").Value & "")
                                cmd.Parameters.AddWithValue("@k_unit_name", dg.Rows(i).Cells("sf_k_unit_name").Value & "")
                                Conn.Open()
                                ' A non-zero affected-row count reads as True, so the line is
                                ' marked updated and later clicks skip it.
                                If cmd.ExecuteNonQuery Then
                                    dg.Rows(i).Cells("up_d").Value = "True"
                                End If
                                Conn.Close()

                            Catch ex As Exception
                                MsgBox(ex.ToString)
                                Conn.Close()
                            End Try
                        End If
                    End If
                Next


            End If
        End If

    End Sub

    ''' <summary>
    ''' In edit mode the date's year must match the invoice's stored yr; in new mode it must match
    ''' curnt_year.
    ''' </summary>
    Private Sub s_date_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles s_date.Leave
        If hala.Text = "edit" Then
            ' The integer year is compared with the lookup's text, relying on VB's conversion
            ' between the two.
            If Year(s_date.EditValue) <> DLookup("yr", "f_purch", "id_ky ='" & SqlLiteral(id_ky.Text) & "'").ToString Then
                ' Focus returns to the date box so the user corrects it before moving on.
                msgbox_f0("التاريخ المعدل ليس للعام الحالي") : s_date.Focus()
            Else
                ' When an edited date passes the check, the time is reset to the current time of
                ' day.
                s_time.EditValue = System.DateTime.Now.TimeOfDay
            End If
        ElseIf hala.Text = "new" Then
            If Year(s_date.EditValue) <> curnt_year Then
                msgbox_f0("التاريخ المعدل ليس للعام الحالي قم بإعادة الدخول بالسنة المالية المناسبة") : s_date.Focus()
            End If
        End If
    End Sub


End Class
