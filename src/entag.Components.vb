' Records stock-count lines for a document in the dg_ent grid. Adding a line first checks that an
' item was picked. It then optionally checks the available balance, and either appends a new line
' or merges the quantity into a matching one. The new line's cost comes from one of the ent_p_cost
' modes. The form mode in hala decides where a new line goes: in "new" mode it is written straight
' into dg_ent, and in "edit" mode it becomes a row of DSet22's sub_entag2 table. Grid clicks open
' kind_prop to edit a line's serials, shohna and wasf, or delete a line after confirmation, and
' every change ends with re_sum_gard_ent recomputing totals. Leaving the date field checks the
' date's year against the fiscal year.
Option Strict Off
Imports System.Data.SqlClient

Partial Public Class entag
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Memo text for the document, edited through the f_memo dialog by Button11.
    ''' </summary>
    Friend WithEvents fs_memo As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Its text is copied onto every line added: into fs_code1_ent in new mode and into fs_code_ent
    ''' in edit mode.
    ''' </summary>
    Friend WithEvents fs_code As DevExpress.XtraEditors.TextEdit
    Friend WithEvents s_date As DevExpress.XtraEditors.DateEdit
    Friend WithEvents s_time As DevExpress.XtraEditors.TimeEdit
    ''' <summary>
    ''' Form mode. Button1_ent and s_date only act on "new" or "edit"; with any other value,
    ''' Button1_ent stops after the balance check.
    ''' </summary>
    Friend WithEvents hala As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Key of the entag record being edited; stamped on each edit-mode row and used to look up that
    ''' record's year.
    ''' </summary>
    Friend WithEvents id_ky As System.Windows.Forms.TextBox

    ''' <summary>
    ''' Adds the item in the k_*0_ent entry fields as a count line, or adds its quantity to an
    ''' existing line, then clears the fields, re-sums totals and closes kind_in.
    ''' </summary>
    Private Sub Button1_ent_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1_ent.Click

        ' k_n_nom0_ent holds the chosen item code, filled only when an item is picked from the
        ' list, so an empty value means nothing was picked.
        If k_n_nom0_ent.Text.Length = 0 Then
            msgbox_f0("  يرجى اختيار الصنف من قائمةالأصناف عن طريق  الضغط من لوحة المفاتيح على سهم لأسفل أو علامة المنظار على الشاشة")
            k_n_nom_ent.Focus()
            Exit Sub
        End If

        ' Reset to 0 so that when the balance check is skipped, later tests read a zero balance.
        ' Cost mode "3" always runs the check because its averaging needs the real balance.
        chk_raseed_ent.Text = 0
        If p_rassed = False Or ent_p_cost = "3" Then

            ' u_fasl limits the sum of f_in_2.raseed to curnt_year; otherwise all years count.
            ' Both queries filter by code, unit and c_Branch_Id.
            If u_fasl = True Then

                chk_raseed_ent.Text = Val(Dsum("raseed", "f_in_2", "k_code='" & SqlLiteral(k_n_nom0_ent.Text) & "' and k_unit_name='" & SqlLiteral(k_unit_name0_ent.Text) & "' and yr ='" & curnt_year & "' and branch_id = '" & c_Branch_Id & "'")).ToString("#.00")

            Else
                chk_raseed_ent.Text = Val(Dsum("raseed", "f_in_2", "k_code='" & SqlLiteral(k_n_nom0_ent.Text) & "' and k_unit_name='" & SqlLiteral(k_unit_name0_ent.Text) & "' and branch_id = '" & c_Branch_Id & "'")).ToString("#.00")
            End If
        End If
        ' Available balance minus what the grid already holds for the same code and unit must
        ' cover the new count.
        If p_rassed = False Or ent_p_cost = "3" Then
            Dim chk_ssm_ent As String = 0
            ' Sums sf_count_ent over every grid line with the same code and unit. Option Strict
            ' Off lets the string accumulator add numerically.
            For i As Integer = 0 To dg_ent.RowCount - 1
                If dg_ent.Rows(i).Cells.Item("sf_k_code_ent").Value = k_n_nom0_ent.Text And dg_ent.Rows(i).Cells.Item("sf_k_unit_name_ent").Value = k_unit_name0_ent.Text Then
                    chk_ssm_ent += Val(dg_ent.Rows(i).Cells.Item("sf_count_ent").Value)
                End If
            Next
            ssm_ent.Text = chk_ssm_ent
            ' Example: balance 20, grid already holds 15, request 8; 20 - 15 = 5 < 8, so the line
            ' is refused and the count field is set to 5.
            If Val(chk_raseed_ent.Text) - Val(ssm_ent.Text) < Val(countt_ent.Text) Then
                msgbox_f0("الرصيد المتوفر لا يكفي للكمية المدخله")
                countt_ent.Focus()
                ' The suggested count can be 0 or negative when the grid already meets or exceeds
                ' the balance.
                countt_ent.Text = Val(chk_raseed_ent.Text) - Val(ssm_ent.Text)
                countt_ent.SelectAll()

                Exit Sub

            End If
        End If
        Select Case hala.Text
            Case "new"
                ' checkGrid searches column 11 (tot_ent) for tot0_ent; -1 means no matching line.
                ' When repet is False, cd is forced to -1, so every entry becomes a new line.
                Dim cd As Integer = checkGrid(tot0_ent.Text, dg_ent, 11)
                Dim r As Integer = checkGrid(k_unit_name0_ent.Text, dg_ent, 3)
                If repet = False Then
                    cd = -1
                End If
                If cd = -1 Then
                    With dg_ent
                        .Rows.Add()
                        ' Set after Rows.Add, so RowCount equals the new row's 1-based position.
                        .Rows(.Rows.Count - 1).Cells.Item("s_ent").Value = dg_ent.RowCount
                        .Rows(.Rows.Count - 1).Cells.Item("sf_k_code_ent").Value = k_n_nom0_ent.Text
                        .Rows(.Rows.Count - 1).Cells.Item("sf_k_name_ent").Value = k_name0_ent.Text
                        .Rows(.Rows.Count - 1).Cells.Item("sf_k_unit_name_ent").Value = k_unit_name0_ent.Text
                        .Rows(.Rows.Count - 1).Cells.Item("sf_raseed_ent").Value = s_raseed_ent.Text
                        .Rows(.Rows.Count - 1).Cells.Item("sf_count_ent").Value = Val(countt_ent.Text)
                        ' The difference is the counted quantity minus the recorded balance, so a
                        ' shortfall is negative.
                        .Rows(.Rows.Count - 1).Cells.Item("Added_ent").Value = Val(countt_ent.Text) - Val(s_raseed_ent.Text)
                        ' These sale_p_ent-based cost and totals stay only when ent_p_cost is not
                        ' "1", "2" or "3"; each of those modes replaces the cost and sets both
                        ' totals to cost × counted quantity.
                        .Rows(.Rows.Count - 1).Cells.Item("sf_cost_ent").Value = sale_p_ent.Text
                        .Rows(.Rows.Count - 1).Cells.Item("sf_total_ent").Value = ((Val(countt_ent.Text) - Val(s_raseed_ent.Text)) * Val(sale_p_ent.Text)).ToString("#.00")
                        .Rows(.Rows.Count - 1).Cells.Item("sf_total_rel_ent").Value = (Val(countt_ent.Text) * Val(sale_p_ent.Text)).ToString("#.00")
                        .Rows(.Rows.Count - 1).Cells.Item("serials_ent").Value = ""
                        .Rows(.Rows.Count - 1).Cells.Item("shohna_ent").Value = ""
                        .Rows(.Rows.Count - 1).Cells.Item("tot_ent").Value = tot0_ent.Text
                        .Rows(.Rows.Count - 1).Cells.Item("fs_code1_ent").Value = fs_code.Text
                        .Rows(.Rows.Count - 1).Cells.Item("setu_ent").Value = "new"
                        ' Description and model come from kinds by item code; NZ turns a missing
                        ' value into an empty one.
                        .Rows(.Rows.Count - 1).Cells.Item("wasf_ent").Value = NZ(DLookup("wasf", "kinds", "k_code = '" & k_n_nom0_ent.Text.Replace("'", "''") & "'"))
                        .Rows(.Rows.Count - 1).Cells.Item("model_ent").Value = NZ(DLookup("model", "kinds", "k_code = '" & k_n_nom0_ent.Text.Replace("'", "''") & "'"))
                        Select Case ent_p_cost
                            Case "1"
                                ' Mode "1": the unit purchase price stored in f_in for this code
                                ' and unit.
                                .Rows(.Rows.Count - 1).Cells.Item("sf_cost_ent").Value = NZ(DLookup("k_uint_puy", "f_in", "k_code='" & k_n_nom0_ent.Text.Replace("'", "''") & "' and k_unit_name ='" & k_unit_name0_ent.Text.Replace("'", "''") & "'"))
                                .Rows(.Rows.Count - 1).Cells.Item("sf_total_ent").Value = (CDbl(.Rows(.Rows.Count - 1).Cells("sf_cost_ent").Value) * CDbl(.Rows(.Rows.Count - 1).Cells("sf_count_ent").Value)).ToString("#.00")
                                .Rows(.Rows.Count - 1).Cells.Item("sf_total_rel_ent").Value = .Rows(.Rows.Count - 1).Cells("sf_total_ent").Value

                            Case "2"
                                ' Mode "2": the last sf_cost recorded in sub_purch for this code
                                ' and unit.
                                .Rows(.Rows.Count - 1).Cells.Item("sf_cost_ent").Value = NZ(DLast("oto", "sf_cost", "sub_purch", "sf_k_code='" & k_n_nom0_ent.Text.Replace("'", "''") & "' and sf_k_unit_name='" & k_unit_name0_ent.Text.Replace("'", "''") & "'"))
                                .Rows(.Rows.Count - 1).Cells.Item("sf_total_ent").Value = (CDbl(.Rows(.Rows.Count - 1).Cells("sf_cost_ent").Value) * CDbl(.Rows(.Rows.Count - 1).Cells("sf_count_ent").Value)).ToString("#.00")
                                .Rows(.Rows.Count - 1).Cells.Item("sf_total_rel_ent").Value = .Rows(.Rows.Count - 1).Cells("sf_total_ent").Value
                            Case "3"

                                Dim v_desc As Double = 0

                                ' Mode "3": when less than one unit remains after the grid's own
                                ' lines, it falls back to the last purchase cost, as in mode "2".
                                If Val(NZ(chk_raseed_ent.Text) - Val(ssm_ent.Text)) < 1 Then
                                    .Rows(.Rows.Count - 1).Cells.Item("sf_cost_ent").Value = NZ(DLast("oto", "sf_cost", "sub_purch", "sf_k_code='" & k_n_nom0_ent.Text.Replace("'", "''") & "' and sf_k_unit_name='" & k_unit_name0_ent.Text.Replace("'", "''") & "'"))
                                    .Rows(.Rows.Count - 1).Cells.Item("sf_total_ent").Value = (CDbl(.Rows(.Rows.Count - 1).Cells("sf_cost_ent").Value) * CDbl(.Rows(.Rows.Count - 1).Cells("sf_count_ent").Value)).ToString("#.00")
                                    .Rows(.Rows.Count - 1).Cells.Item("sf_total_rel_ent").Value = .Rows(.Rows.Count - 1).Cells("sf_total_ent").Value
                                Else
                                    If Val(NZ(chk_raseed_ent.Text) - Val(ssm_ent.Text)) >= 1 Then
                                        Dim str_ent As String
                                        Dim da As SqlClient.SqlDataAdapter
                                        Dim ds As DataSet
                                        str_ent = ""
                                        ' Reads p_avrg rows for this code and unit, newest fs_date
                                        ' first, so the average is built from the latest entries.
                                        ' The values are passed as parameters.
                                        str_ent = "SELECT * from p_avrg "
                                        str_ent = str_ent & " WHERE sf_k_code" & "=@sf_k_code" _
                                                   & " And sf_k_unit_name =@sf_k_unit_name"
                                        str_ent = str_ent & " Order By fs_date DESC"
                                        ' Conn is a shared connection, opened here and closed in
                                        ' Finally even if Fill throws.
                                        Conn.Open()
                                        Dim cmd As New SqlClient.SqlCommand(str_ent, Conn)
                                        cmd.Parameters.AddWithValue("@sf_k_code", k_n_nom0_ent.Text)
                                        cmd.Parameters.AddWithValue("@sf_k_unit_name", k_unit_name0_ent.Text)
                                        da = New SqlClient.SqlDataAdapter(cmd)
                                        ds = New DataSet()
                                        Try
                                            da.Fill(ds, "Tablev")
                                        Finally
                                            Conn.Close()
                                        End Try
                                        Dim NumberCount_ent As Double = 0
                                        Dim sum_count_ent As Double = 0
                                        ' Running weighted average. Example: remaining 8, rows
                                        ' (cost 10, count 5) then (12, 10): after row one the
                                        ' average is 50/5 = 10; after row two it is 170/15 =
                                        ' 11.33, and since 15 ≥ 8 the loop stops.
                                        For i As Integer = 0 To ds.Tables(0).Rows.Count - 1
                                            sum_count_ent += Val(ds.Tables(0).Rows(i).Item("sf_cost").ToString) * Val(ds.Tables(0).Rows(i).Item("sf_count").ToString) 'Total Cost
                                            NumberCount_ent += Val(ds.Tables(0).Rows(i).Item("sf_count").ToString) 'Previous Total 
                                            v_desc = Math.Round(sum_count_ent / NumberCount_ent, 2) 'Divid By Total Count To Get Avrg Cost
                                            ' Stops once the rows read cover the remaining
                                            ' balance, so older rows beyond it do not affect the
                                            ' average.
                                            If NumberCount_ent >= Val(chk_raseed_ent.Text) - Val(ssm_ent.Text) Then
                                                Exit For
                                            End If

                                        Next
                                        ' With no p_avrg rows, v_desc stays 0 and the line is
                                        ' costed at 0.
                                        .Rows(.Rows.Count - 1).Cells.Item("sf_cost_ent").Value = v_desc
                                    End If
                                End If
                                ' Recomputed after either branch, so the fallback branch's totals
                                ' are rewritten with the same values.
                                .Rows(.Rows.Count - 1).Cells.Item("sf_total_ent").Value = (CDbl(.Rows(.Rows.Count - 1).Cells("sf_cost_ent").Value) * CDbl(.Rows(.Rows.Count - 1).Cells("sf_count_ent").Value)).ToString("#.00")
                                .Rows(.Rows.Count - 1).Cells.Item("sf_total_rel_ent").Value = .Rows(.Rows.Count - 1).Cells("sf_total_ent").Value
                        End Select
                    End With
                Else
                    ' Merge path: x refers to the existing grid row. Its count grows by the new
                    ' quantity, and Added and the totals are recomputed from that row's stored
                    ' balance and cost. Here sf_total_ent is count × cost, not difference × price.
                    Dim x As New DataGridViewRow
                    x = dg_ent.Rows(cd)
                    x.Cells("sf_count_ent").Value = Val(countt_ent.Text) + CDbl(x.Cells("sf_count_ent").Value)
                    x.Cells("Added_ent").Value = CDbl(x.Cells("sf_count_ent").Value) - Val(x.Cells("sf_raseed_ent").Value)
                    x.Cells("sf_total_ent").Value = (CDbl(x.Cells("sf_count_ent").Value) * Val(x.Cells("sf_cost_ent").Value)).ToString("#.00")
                    x.Cells("sf_total_rel_ent").Value = x.Cells("sf_total_ent").Value
                End If
                ' The entry fields are cleared before the totals are re-summed; re_sum_gard_ent
                ' puts the components' total on the product line (row 0 of dg).
                cleartxt_ent()
                re_sum_gard_ent()

                ' Closes the item picker after each line.
                kind_in.Close()
                dg_ent.ClearSelection()

            Case "edit"
                ' Same match test as new mode, against tot_ent in column 11.
                Dim _r As Integer = checkGrid(tot0_ent.Text, dg_ent, 11)
                Dim r As Integer = checkGrid(k_unit_name0_ent.Text, dg_ent, 3)
                If repet = False Then
                    _r = -1
                End If
                If _r = -1 Then

                    ' In edit mode the line goes into the sub_entag2 table of DSet22, not
                    ' straight into dg_ent, and its values are stored already formatted with
                    ' "#.00".
                    Dim row As DataRow = DSet22.Tables("sub_entag2").NewRow()

                    ' Numbers the current last grid row; the loop after the table insert renumbers
                    ' column 0 of every row anyway.
                    dg_ent.Rows(dg_ent.RowCount - 1).Cells.Item("s_ent").Value = dg_ent.RowCount
                    row("id_ky_ent") = id_ky.Text
                    row("sf_k_code_ent") = k_n_nom0_ent.Text
                    row("sf_k_name_ent") = k_name0_ent.Text
                    row("sf_k_unit_name_ent") = k_unit_name0_ent.Text
                    row("sf_raseed_ent") = Val(s_raseed_ent.Text).ToString("#.00")
                    row("sf_count_ent") = Val(countt_ent.Text).ToString("#.00")
                    row("added_ent") = (Val(countt_ent.Text) - Val(s_raseed_ent.Text)).ToString("#.00")
                    row("sf_cost_ent") = Val(sale_p_ent.Text).ToString("#.00")
                    row("sf_total_ent") = ((Val(countt_ent.Text) - Val(s_raseed_ent.Text)) * Val(sale_p_ent.Text)).ToString("#.00")
                    row("sf_total_rel_ent") = (Val(countt_ent.Text) * Val(sale_p_ent.Text)).ToString("#.00")
                    ' Serials and shohna start as 0 here, but as empty strings in new mode.
                    row("serials_ent") = 0
                    row("shohna_ent") = 0
                    row("tot_ent") = tot0_ent.Text
                    row("fs_code_ent") = fs_code.Text
                    row("wasf_ent") = NZ(DLookup("wasf", "kinds", "k_code = '" & k_n_nom0_ent.Text.Replace("'", "''") & "'"))

                    DSet22.Tables("sub_entag2").Rows.Add(row)
                    ' Renumbers column 0 of every grid row 1..RowCount after the table gains its
                    ' row.
                    For k As Integer = 0 To dg_ent.RowCount - 1
                        dg_ent.Rows(k).Cells.Item(0).Value = k + 1
                    Next
                Else
                    Dim x As New DataGridViewRow
                    x = dg_ent.Rows(_r)
                    ' Same merge as new mode, except the stored count is read with Val, so an
                    ' empty cell counts as 0.
                    x.Cells.Item("sf_count_ent").Value = Val(countt_ent.Text) + Val(x.Cells.Item("sf_count_ent").Value)
                    x.Cells.Item("Added_ent").Value = CDbl(x.Cells.Item("sf_count_ent").Value) - Val(x.Cells.Item("sf_raseed_ent").Value)
                    x.Cells.Item("sf_total_ent").Value = (CDbl(x.Cells.Item("sf_count_ent").Value) * Val(x.Cells.Item("sf_cost_ent").Value)).ToString("#.00")
                    x.Cells.Item("sf_total_rel_ent").Value = x.Cells.Item("sf_total_ent").Value
                End If
                cleartxt_ent()
                re_sum_gard_ent()
                kind_in.Close()
                dg_ent.ClearSelection()
        End Select
    End Sub

    ''' <summary>
    ''' Item-code lookup on leaving the code field is handled entirely by leave_code_ent.
    ''' </summary>
    Private Sub k_n_nom_ent_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles k_n_nom_ent.Leave
        leave_code_ent()
    End Sub

    ''' <summary>
    ''' Seeds the memo dialog with the current memo and copies the result back only on OK.
    ''' </summary>
    Private Sub Button11_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button11.Click
        f_memo.memo.Text = fs_memo.Text
        If f_memo.ShowDialog = System.Windows.Forms.DialogResult.OK Then
            fs_memo.Text = f_memo.memo.Text
            ' Cleared after OK; on cancel the dialog keeps its text, but it is overwritten the
            ' next time this button is clicked.
            f_memo.memo.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Per-line actions from the grid's button columns, acting on the first selected row.
    ''' </summary>
    Private Sub dg_ent_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dg_ent.CellContentClick

        ' Does nothing unless a row is selected.
        If dg_ent.SelectedRows.Count > 0 Then

            ' Clicks on row or column headers carry index -1 and are ignored.
            If e.ColumnIndex = -1 Or e.RowIndex = -1 Then

                Exit Sub

            ElseIf dg_ent.Columns(e.ColumnIndex).Name = "edit_ent" Then

                ' Prefills kind_prop with the line's name, serials, shohna and wasf.
                ' Convert.ToString turns Nothing cells into empty text.
                kind_prop.Lbl1.Text = dg_ent.SelectedRows.Item(0).Cells("sf_k_name_ent").Value
                kind_prop.serials.Text = Convert.ToString(dg_ent.SelectedRows.Item(0).Cells("serials_ent").Value)
                kind_prop.shohna.Text = Convert.ToString(dg_ent.SelectedRows.Item(0).Cells("shohna_ent").Value)
                kind_prop.wasf.Text = Convert.ToString(dg_ent.SelectedRows.Item(0).Cells("wasf_ent").Value)

                kind_prop.frm.Text = "edit"
                kind_prop.f.Text = "entag_2"
                ' Values are written back only on OK; cancel leaves the line as it was.
                If kind_prop.ShowDialog() = DialogResult.OK Then
                    dg_ent.SelectedRows.Item(0).Cells("serials_ent").Value = kind_prop.serials.Text
                    dg_ent.SelectedRows.Item(0).Cells("shohna_ent").Value = kind_prop.shohna.Text
                    dg_ent.SelectedRows.Item(0).Cells("wasf_ent").Value = kind_prop.wasf.Text
                End If

            ElseIf dg_ent.Columns(e.ColumnIndex).Name = "delll_ent" Then
                ' msgbox_30 shows the confirmation, and the answer is read from
                ' msgbox_3.DialogResult.
                msgbox_30("هل أنت متأكد من هذا الإجراء")
                If msgbox_3.DialogResult = System.Windows.Forms.DialogResult.Yes Then
                    If dg_ent.SelectedRows.Count > 0 Then
                        ' An unbound grid loses the row directly; a bound grid deletes the
                        ' underlying DataRowView, marking its DataRow deleted in the source table.
                        If dg_ent.DataSource Is Nothing Then dg_ent.Rows.Remove(dg_ent.SelectedRows.Item(0)) Else CType(dg_ent.SelectedRows.Item(0).DataBoundItem, DataRowView).Delete()

                        ' Both grids' totals are recomputed after a removal.
                        re_sum_gard()
                        re_sum_gard_ent()
                        dg_ent.ClearSelection()

                    Else
                        msgbox_f0("اختر صنف لحذفه")

                    End If
                End If
            Else
                ' Reached by a click on any column other than edit_ent or delll_ent.
                msgbox_f0("اختر صنف للتعديل عليه")

            End If
        End If

    End Sub

    ''' <summary>
    ''' Keeps the document date inside one fiscal year and refocuses the date field when it is not.
    ''' </summary>
    Private Sub s_date_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles s_date.Leave
        If hala.Text = "edit" Then
            ' Edit mode compares against the yr stored on this entag record; Option Strict Off
            ' lets the integer year compare with the lookup's string.
            If Not Year(s_date.EditValue) = DLookup("yr", "entag", "id_ky ='" & id_ky.Text.Replace("'", "''") & "'").ToString Then
                msgbox_f0("التاريخ المعدل ليس للعام الحالي")
                s_date.Focus()
                Exit Sub
            Else
                ' The time is refreshed to now only after a valid edit-mode date.
                s_time.EditValue = Date.Now.TimeOfDay
            End If
        ElseIf hala.Text = "new" Then
            ' New mode compares against curnt_year and leaves s_time unchanged.
            If Not Year(s_date.EditValue) = curnt_year Then
                msgbox_f0("التاريخ المعدل ليس للعام الحالي قم بإعادة الدخول بالسنة المالية المناسبة")
                s_date.Focus()
                Exit Sub
            End If
        End If
    End Sub

End Class
