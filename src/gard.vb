' Turns a scanned or typed code into an item row with balance, already-counted quantity and a unit
' cost, and lets rows be removed from the grid and saved. The count is saved as a header row and
' detail rows. Method calls pass state through form controls: k_n_nom0 holds the resolved code,
' hala.Text picks the new or edit save path, and sav_ok carries sav's outcome to Button4_Click.
' Every database call shares one connection, Conn, which each step opens and closes around its own
' command. On a new save, the header INSERT has to run before in_sub_gard writes the detail rows.
Imports System.Data.SqlClient
Partial Public Class gard
    Inherits Form

    ''' <summary>
    ''' Closes kind_in first, then picks a path from the box text and whether k_n_nom0 already holds
    ''' a resolved code; text that passes none of the branches below is ignored.
    ''' </summary>
    Sub leave_code()
        kind_in.Close()



        ' Non-numeric text with no resolved item, or a numeric code under 8 digits, keeps the
        ' focus in the box. Codes of 8 digits or more are looked up.
        If IsNumeric(k_n_nom.Text) = False And k_n_nom0.Text.Length = 0 And k_n_nom.Text.Length <> 0 Then
            k_n_nom.Focus()
            Exit Sub
        ElseIf IsNumeric(k_n_nom.Text) = True And k_n_nom0.Text.Length = 0 And k_n_nom.Text.Length < 8 Then
            k_n_nom.Focus()
            Exit Sub
        ElseIf IsNumeric(k_n_nom.Text) = True And k_n_nom.Text.Length >= 8 Then

            ' The LIKE pattern has % on both sides, so the typed digits match any barcode that
            ' contains them; for example, 12345678 also matches 9912345678. A result other than
            ' "0" after NZ counts as found; otherwise the f_in check in the matching ElseIf
            ' decides whether to offer a new item.
            If CStr(NZ(DLookup("k_code", "f_in_2", "k_unit_barcode like '%" & sql_str(k_n_nom.Text) & "%'"))) <> "0" Then
                ' The balance is only written when the store-specific raseed lookup is not DBNull;
                ' otherwise s_raseed keeps whatever it held before.
                If Not IsDBNull(DLookup("raseed", "f_in_2", "k_unit_barcode like '%" & sql_str(k_n_nom.Text) & "%' and stor_name='" & sql_str(stor_name.Text) & "'")) Then
                    ' An item flagged k_nosale always gets a balance of 0, whatever the stored
                    ' raseed.
                    If DLookup("k_nosale", "f_in_2", "k_unit_barcode like '%" & sql_str(k_n_nom.Text) & "%' ") = True Then
                        s_raseed.Text = 0
                    Else
                        ' u_fasl is compared as the text "True". When it matches, the balance is
                        ' the single row for curnt_year; otherwise Dsum adds raseed across all
                        ' rows for this store.
                        If u_fasl = "True" Then
                            s_raseed.Text = NZ(DLookup("raseed", "f_in_2", "k_unit_barcode like '%" & sql_str(k_n_nom.Text) & "%' and stor_name='" & sql_str(stor_name.Text) & "'and yr ='" & curnt_year & "'"))
                        Else
                            s_raseed.Text = NZ(Dsum("raseed", "f_in_2", "k_unit_barcode like '%" & sql_str(k_n_nom.Text) & "%' and stor_name='" & sql_str(stor_name.Text) & "'"))
                        End If

                    End If


                End If

                ' Three separate lookups share the same barcode criteria to fill code, name and
                ' unit.
                k_n_nom0.Text = DLookup("k_code", "f_in_2", "k_unit_barcode like '%" & sql_str(k_n_nom.Text) & "%'")
                k_name0.Text = DLookup("k_name", "f_in_2", "k_unit_barcode like '%" & sql_str(k_n_nom.Text) & "%'")
                k_unit_name0.Text = DLookup("k_unit_name", "f_in_2", "k_unit_barcode like '%" & sql_str(k_n_nom.Text) & "%'")

                ' Adds up the quantity already entered in the grid for the same code and unit. For
                ' example, rows with 3 and 2 give 5. The value is kept as text but added
                ' numerically through implicit conversion.
                Dim sum_sf_count As String = 0

                For x = 0 To dg.RowCount - 1
                    If dg.Rows(x).Cells("sf_k_code").Value = k_n_nom0.Text And dg.Rows(x).Cells("sf_k_unit_name").Value = k_unit_name0.Text Then
                        sum_sf_count = sum_sf_count + Val(dg.Rows(x).Cells("sf_count").Value)
                    End If
                Next

                ' ssm holds the grid quantity and chk_raseed a copy of the balance; cost method 3
                ' works on their difference.
                ssm.Text = sum_sf_count
                chk_raseed.Text = s_raseed.Text

                ' The g_cost value from prop picks the cost source. Case 1 reads k_uint_puy from
                ' f_in_2, case 2 uses DLast of sf_cost from sub_purch, and case 3 uses a running
                ' average. Any other value leaves sale_p unchanged.
                Select Case DLookup2("g_cost", "prop")

                    Case "1"

                        sale_p.Text = (NZ(DLookup("k_uint_puy", "f_in_2", "k_code='" & sql_str(k_n_nom0.Text) & "' and k_unit_name ='" & sql_str(k_unit_name0.Text) & "'")))
                    Case "2"
                        sale_p.Text = (NZ(DLast("oto", "sf_cost", "sub_purch", "sf_k_code='" & sql_str(k_n_nom0.Text) & "' and sf_k_unit_name='" & sql_str(k_unit_name0.Text) & "'")))

                    Case "3"

                        Dim sum_total_cost As Double = 0

                        ' The subtraction runs inside the outer Val through implicit conversion. A
                        ' remainder below 1 means nothing is left uncounted, so k_uint_puy is read
                        ' from f_in instead of averaging.
                        If Val(NZ(chk_raseed.Text) - Val(ssm.Text)) < 1 Then
                            sale_p.Text = (NZ(DLookup("k_uint_puy", "f_in", "k_code='" & sql_str(k_n_nom0.Text) & "' and k_unit_name ='" & sql_str(k_unit_name0.Text) & "'")))

                        ElseIf Val(NZ(chk_raseed.Text) - Val(ssm.Text)) >= 1 Then

                            ' Parameterized query over p_avrg, newest rows first, so the average
                            ' is built from the most recent entries.
                            Dim SQLstr = ""
                            SQLstr = "SELECT * from p_avrg "
                            SQLstr = SQLstr + " WHERE sf_k_code =@sf_k_code And sf_k_unit_name =@sf_k_unit_name"
                            SQLstr = SQLstr + " Order By fs_date DESC"

                            ' Conn is opened before the Try, and the Finally closes it even when
                            ' Fill throws, so the shared connection is not left open for the next
                            ' command.
                            Conn.Open()
                            Dim cmd4 As SqlCommand = New SqlCommand(SQLstr, Conn)
                            cmd4.Parameters.AddWithValue("@sf_k_code", k_n_nom0.Text)
                            cmd4.Parameters.AddWithValue("@sf_k_unit_name", k_unit_name0.Text)
                            Dim da4 As SqlDataAdapter = New SqlDataAdapter(cmd4)
                            Dim ds4 As DataSet = New DataSet()
                            Try
                                da4.Fill(ds4, "Tablev")
                            Finally
                                Conn.Close()
                            End Try

                            Dim x = 0
                            Dim tot_sf_count As Double = 0
                            Dim total_cost As Double = 0

                            ' Adds up cost × count and count from newest to oldest, recomputes the
                            ' average after each row, and stops once the count covers the
                            ' remaining quantity. With a remainder of 5 and rows (cost 10, count
                            ' 3) then (cost 12, count 4): 30/3=10 and 3<5, so it goes on; then
                            ' 78/7≈11.14 and 7≥5, so it stops. With no rows, sale_p becomes 0.
                            For x = 0 To ds4.Tables(0).Rows.Count - 1
                                total_cost = total_cost + Val(ds4.Tables(0).Rows(x).Item("sf_cost").ToString) * Val(ds4.Tables(0).Rows(x).Item("sf_count").ToString)
                                tot_sf_count = tot_sf_count + Val(ds4.Tables(0).Rows(x).Item("sf_count").ToString)

                                sum_total_cost = Math.Round(total_cost / tot_sf_count, 2)


                                If tot_sf_count >= Val(chk_raseed.Text) - Val(ssm.Text) Then
                                    Exit For
                                End If
                            Next

                            sale_p.Text = sum_total_cost
                        End If


                End Select



                ' tot0 joins code and unit with a dash; code 1001 with unit box gives "1001-box".
                tot0.Text = k_n_nom0.Text & "-" & k_unit_name0.Text


                ' Replacing the digits with the item name makes the text non-numeric while
                ' k_n_nom0 is set, so a later leave_code falls through every branch and does no
                ' second lookup.
                k_n_nom.Text = k_name0.Text

                ' When ChkB1 is ticked, Button1 is clicked automatically once the item is
                ' resolved.
                If ChkB1.Checked Then

                    Button1.PerformClick()
                End If

            ElseIf NZ(DLookup("k_code", "f_in", "k_unit_barcode like '%" & sql_str(k_n_nom.Text) & "%'")) = 0 Then

                ' This is reached only when the f_in_2 lookup found nothing and the f_in lookup
                ' also returns 0. Yes opens the picker; No and Cancel both put the focus back and
                ' select the text for retyping.
                msgbox_30("صنف غير مسجل .. هل تريد تكويد صنف جديد ؟")

                If msgbox_3.DialogResult = DialogResult.Yes Then

                    ' Aligns the picker's right edge with the box and places its top three box
                    ' heights plus 5 pixels below the box top. For example, a box at Left 100,
                    ' Width 200 with a 250-wide picker gives Left 50. s1, stor_name0 and f are set
                    ' before fill_all_kinds runs.
                    kind_in.Left = k_n_nom.Left + k_n_nom.Width - kind_in.Width
                    kind_in.Top = k_n_nom.Top + (3 * k_n_nom.Height) + 5
                    kind_in.s1.Text = k_n_nom.Text
                    kind_in.stor_name0.Text = stor_name.Text
                    kind_in.f.Text = "gard"
                    kind_in.fill_all_kinds()

                    kind_in.Show()
                    k_n_nom.Focus()
                ElseIf msgbox_3.DialogResult = DialogResult.No Then

                    k_n_nom.Focus()
                    k_n_nom.SelectAll()
                ElseIf msgbox_3.DialogResult = DialogResult.Cancel Then

                    k_n_nom.Focus()
                    k_n_nom.SelectAll()
                End If

            End If


        End If

    End Sub
    ''' <summary>
    ''' Shows kind_in first and then applies the same placement used in leave_code, without filling
    ''' or seeding it.
    ''' </summary>
    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs)
        kind_in.Show()
        kind_in.Left = k_n_nom.Left + k_n_nom.Width - kind_in.Width
        kind_in.Top = k_n_nom.Top + (3 * k_n_nom.Height) + 5
    End Sub

    ''' <summary>
    ''' Refreshes the picker only when a kind_in form is already open, so each keystroke filters it
    ''' by the current text. Empty text leaves it as it is.
    ''' </summary>
    Private Sub k_n_nom_KeyUp(sender As Object, e As KeyEventArgs) Handles k_n_nom.KeyUp
        If Application.OpenForms.OfType(Of kind_in).Any Then
            If k_n_nom.Text.Length > 0 Then
                kind_in.Left = k_n_nom.Left + k_n_nom.Width - kind_in.Width
                kind_in.Top = k_n_nom.Top + (3 * k_n_nom.Height) + 5
                kind_in.s1.Text = k_n_nom.Text
                kind_in.stor_name0.Text = stor_name.Text
                kind_in.f.Text = "gard"
                kind_in.fill_all_kinds()
                kind_in.Show()
                k_n_nom.Focus()
            End If
        End If
    End Sub

    Private Sub k_n_nom_KeyPress(sender As Object, e As KeyPressEventArgs) Handles k_n_nom.KeyPress
        ' Enter on an empty box just keeps the focus there; all other keys do nothing here.
        If e.KeyChar = Chr(13) Then
            If k_n_nom.Text.Length = 0 Then
                k_n_nom.Focus()
                Exit Sub
            Else

            End If

        Else

        End If
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs)
        ' frms tells acount_in which form called it. ShowDialog blocks, so s1.Focus runs only
        ' after the dialog closes.
        acount_in.frms.Text = "gard"
        acount_in.ShowDialog()
        acount_in.s1.Focus()
    End Sub

    Private Sub Button14_Click(sender As Object, e As EventArgs) Handles Button14.Click


        If dg.SelectedRows.Count > 0 Then

            ' An unbound grid loses the row at once. A bound grid has its DataRowView deleted,
            ' which marks the row Deleted in the table (or drops it if it was added and never
            ' saved), so sav's edit path can send it through GetChanges(Deleted).
            If dg.DataSource Is Nothing Then dg.Rows.Remove(dg.SelectedRows(0)) Else CType(dg.SelectedRows(0).DataBoundItem, DataRowView).Delete()
            ' Totals are recomputed from grid column 8 and the unit count from column 5 through
            ' gerTotal; fs_total and TotalAmount get the same value.
            fs_total.Text = Val(gerTotal(dg, 8))
            TotalAmount.Text = Val(gerTotal(dg, 8))
            unit_count.Text = Val(gerTotal(dg, 5))
            re_sum_gard()
            dg.ClearSelection()
        Else

            msgbox_f0("اختر صنف لحذفه")
        End If
    End Sub

    ''' <summary>
    ''' Set by sav and read by Button4_Click to decide whether to lock and switch to edit mode.
    ''' </summary>
    Private sav_ok As Boolean
    Sub sav()
        sav_ok = False


        ' An empty grid aborts with a message before any database work.
        If dg.RowCount > 0 Then

        Else
            msgbox_f0("لا يمكن حفظ جرد لا تحتوي على أصناف")
            Exit Sub
        End If


        If hala.Text = "new" Then

            ' maxid_gard runs before id_ky is built, which joins fs_code, "-1-" and the four-digit
            ' year of s_date; for example, code 57 gives 57-1- followed by that year.
            maxid_gard()
            id_ky.Text = fs_code.Text & "-1-" & Year(s_date.EditValue)

            Try

                Dim sql_q1 = "INSERT INTO gard (fs_code,fs_date,fs_time,stor_name,fs_ref,fs_total,fs_tak,fs_reph,fs_memo,user_add,date_add,to_stor,yr,branch_id,id_ky,gor_id,gor_id_ky,lok,fs_safi,gard_kind)values (@fs_code,@fs_date,@fs_time,@stor_name,@fs_ref,@fs_total,@fs_tak,@fs_reph,@fs_memo,@user_add,@date_add,@to_stor,@yr,@branch_id,@id_ky,@gor_id,@gor_id_ky,@lok,@fs_safi,@gard_kind)"
                Dim sql_c1 As New SqlCommand(sql_q1, Conn)
                Conn.Open()


                sql_c1.Parameters.Add("@fs_code", SqlDbType.Int).Value = fs_code.Text
                sql_c1.Parameters.Add("@fs_date", SqlDbType.Date).Value = s_date.EditValue
                sql_c1.Parameters.Add("@fs_time", SqlDbType.Time).Value = Date.Now.TimeOfDay
                sql_c1.Parameters.Add("@stor_name", SqlDbType.NVarChar).Value = stor_name.Text
                sql_c1.Parameters.Add("@fs_ref", SqlDbType.NVarChar).Value = fs_ref.Text
                sql_c1.Parameters.Add("@to_stor", SqlDbType.NVarChar).Value = stor_name.Text
                sql_c1.Parameters.Add("@fs_total", SqlDbType.Decimal).Value = fs_total.Text
                sql_c1.Parameters.Add("@fs_safi", SqlDbType.Decimal).Value = fs_safi.Text
                sql_c1.Parameters.Add("@fs_khasm_p", SqlDbType.Decimal).Value = fs_khasm_p.Text
                sql_c1.Parameters.Add("@fs_tak", SqlDbType.Decimal).Value = fs_tak.Text
                sql_c1.Parameters.Add("@fs_reph", SqlDbType.Decimal).Value = fs_reph.Text
                sql_c1.Parameters.Add("@fs_memo", SqlDbType.NVarChar).Value = fs_memo.Text
                sql_c1.Parameters.Add("@user_add", SqlDbType.NVarChar).Value = My.Settings.user_in
                sql_c1.Parameters.Add("@date_add", SqlDbType.DateTime).Value = Date.Now
                sql_c1.Parameters.Add("@yr", SqlDbType.Int).Value = Year(s_date.EditValue)
                sql_c1.Parameters.Add("@branch_id", SqlDbType.Int).Value = c_Branch_Id
                sql_c1.Parameters.Add("@id_ky", SqlDbType.NVarChar).Value = id_ky.Text
                sql_c1.Parameters.Add("@gor_id", SqlDbType.Int).Value = 0
                sql_c1.Parameters.Add("@gor_id_ky", SqlDbType.NVarChar).Value = ""
                sql_c1.Parameters.Add("@lok", SqlDbType.Int).Value = False
                sql_c1.Parameters.Add("@gard_kind", SqlDbType.NVarChar).Value = gard_kind.Text

                ' ExecuteNonQuery's row count is treated as a Boolean, so any inserted row counts
                ' as success. Conn is closed before in_sub_gard because that method opens the
                ' shared connection itself for each row. A second Close on an already closed
                ' SqlConnection does nothing.
                If sql_c1.ExecuteNonQuery Then
                    Conn.Close()
                    in_sub_gard()
                    sav_ok = True
                    msgbox_f0("تم حفظ الجرد بنجاح ")
                End If
                Conn.Close()


            Catch ex As Exception
                ' An exception rethrown by in_sub_gard also lands here, after the header INSERT
                ' has already run.
                msgbox_f0("حدث خطأ غير معروف أثناء تخزين البيانات يرجى التدقيق والمحاوله مره أخرى ")
                Conn.Close()
            End Try

        ElseIf hala.Text = "edit" Then

            ' sav_ok starts True, and each of the two blocks below clears it on failure, so the
            ' success message shows only when both the header update and the detail update get
            ' through.
            sav_ok = True
            Try
                Dim cmdv As New SqlCommand
                cmdv.Connection = Conn
                cmdv.CommandType = CommandType.Text
                ' The header row is found by its oto key; fs_code, date and id_ky are not changed
                ' on edit.
                cmdv.CommandText = "UPDATE gard SET stor_name=@stor_name,fs_ref=@fs_ref,fs_total=@fs_total,fs_khasm_p=@fs_khasm_p,fs_tak=@fs_tak,gard_kind=@gard_kind,fs_safi=@fs_safi,fs_reph=@fs_reph,fs_memo=@fs_memo,user_mod=@user_mod WHERE oto=@oto"
                cmdv.Parameters.AddWithValue("@stor_name", stor_name.Text)
                cmdv.Parameters.AddWithValue("@fs_ref", fs_ref.Text)
                cmdv.Parameters.AddWithValue("@fs_total", fs_total.Text)
                cmdv.Parameters.AddWithValue("@fs_khasm_p", fs_khasm_p.Text)
                cmdv.Parameters.AddWithValue("@fs_tak", fs_tak.Text)
                cmdv.Parameters.AddWithValue("@gard_kind", gard_kind.Text)
                cmdv.Parameters.AddWithValue("@fs_safi", fs_safi.Text)
                cmdv.Parameters.AddWithValue("@fs_reph", fs_reph.Text)
                cmdv.Parameters.AddWithValue("@fs_memo", fs_memo.Text)
                cmdv.Parameters.AddWithValue("@user_mod", My.Settings.user_in & "")
                cmdv.Parameters.AddWithValue("@oto", oto.Text)

                Conn.Open()
                cmdv.ExecuteNonQuery()
                Conn.Close()

            Catch ex As Exception
                msgbox_f0("حدث خطأ 01 غير معروف أثناء تخزين البيانات يرجى التدقيق والمحاوله مره أخرى ")
                sav_ok = False
                Conn.Close()
            End Try

            ' In edit mode the detail rows are saved from DSet2 changes, not by in_sub_gard.
            ' EndCurrentEdit commits a pending grid edit so HasChanges sees it. Modified, added
            ' and deleted rows are then pushed in that order, each as its own subset, through the
            ' SqlCommandBuilder commands.
            Try

                Dim DSnew_GLOBAL_Temp As New DataSet
                Dim DSnew_changed As New DataSet
                Dim OleDBad_sub_gard As New SqlDataAdapter(GlobalVariables.SQLstr_sub_gard, Conn)
                Dim cb As New SqlCommandBuilder(OleDBad_sub_gard)
                If DSet2.Tables.Contains("sub_gard") Then BindingContext(DSet2, "sub_gard").EndCurrentEdit()
                If DSet2.HasChanges Then
                    DSnew_GLOBAL_Temp = DSet2.GetChanges
                    DSnew_changed = DSnew_GLOBAL_Temp.GetChanges(DataRowState.Modified)
                    If Not DSnew_changed Is Nothing Then

                        OleDBad_sub_gard.Update(DSnew_changed.Tables(0))
                    End If
                    DSnew_changed = DSnew_GLOBAL_Temp.GetChanges(DataRowState.Added)
                    If Not DSnew_changed Is Nothing Then

                        OleDBad_sub_gard.Update(DSnew_changed.Tables(0))
                    End If
                    DSnew_changed = DSnew_GLOBAL_Temp.GetChanges(DataRowState.Deleted)
                    If Not DSnew_changed Is Nothing Then

                        OleDBad_sub_gard.Update(DSnew_changed.Tables(0))
                    End If
                    ' AcceptChanges marks every row as unchanged, so the next save does not send
                    ' the same changes again.
                    DSet2.AcceptChanges()
                End If

            Catch ex As Exception
                msgbox_f0("حدث خطأ 02 غير معروف أثناء تخزين البيانات يرجى التدقيق والمحاوله مره أخرى ")
                sav_ok = False
                Conn.Close()
            End Try

            If sav_ok Then msgbox_f0("تم حفظ الجرد بنجاح ")

        End If
    End Sub


    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click

        ' Both the store and the count kind must be chosen. After sav, an empty grid or a failed
        ' new save stops here, while an edit save goes on to lok_b even if sav_ok is False.
        ' Switching hala to "edit" sends the next save down the UPDATE path.
        If String.IsNullOrEmpty(gard_kind.Text) Or String.IsNullOrEmpty(stor_name.Text) Then
            msgbox_f0("يجب اختيار اسم المخزن ونوع الجرد قبل الحفظ")


        Else
            sav()
            If dg.RowCount = 0 Then Exit Sub
            If hala.Text = "new" AndAlso Not sav_ok Then Exit Sub
            lok_b()
            hala.Text = "edit"
            hala2.Text = "تعديل"
        End If
    End Sub


    ''' <summary>
    ''' Column 14 of each grid row holds its status: "new" rows are inserted with the header's
    ''' fs_code and id_ky, "edit" rows are updated by their own oto, and all other rows are skipped.
    ''' Conn is opened and closed around each row's command.
    ''' </summary>
    Sub in_sub_gard()
        Try
            For oto0 As Integer = 0 To dg.RowCount - 1
                If dg.Item(14, oto0).Value = "new" Then

                    Dim sql_q_s = "INSERT INTO sub_gard (fs_code,sf_k_code,sf_k_name,sf_k_unit_name,sf_raseed,sf_count,sf_cost,sf_total,serials,shohna,tot,wasf,model,added,id_ky,sf_total_rel)values (@fs_code,@sf_k_code,@sf_k_name,@sf_k_unit_name,@sf_raseed,@sf_count,@sf_cost,@sf_total,@serials,@shohna,@tot,@wasf,@model,@added,@id_ky,@sf_total_rel)"
                    Dim sql_c_s As New SqlCommand(sql_q_s, Conn)

                    Conn.Open()

                    sql_c_s.Parameters.Add("@fs_code", SqlDbType.Int).Value = fs_code.Text
                    sql_c_s.Parameters.Add("@sf_k_code", SqlDbType.NVarChar).Value = dg.Item("sf_k_code", oto0).Value
                    sql_c_s.Parameters.Add("@sf_k_name", SqlDbType.NVarChar).Value = dg.Item("sf_k_name", oto0).Value
                    sql_c_s.Parameters.Add("@sf_k_unit_name", SqlDbType.NVarChar).Value = dg.Item("sf_k_unit_name", oto0).Value
                    sql_c_s.Parameters.Add("@sf_raseed", SqlDbType.Decimal).Value = dg.Item("sf_raseed", oto0).Value
                    sql_c_s.Parameters.Add("@sf_count", SqlDbType.Decimal).Value = dg.Item("sf_count", oto0).Value
                    sql_c_s.Parameters.Add("@sf_total_rel", SqlDbType.Decimal).Value = dg.Item("sf_total_rel", oto0).Value
                    sql_c_s.Parameters.Add("@sf_cost", SqlDbType.Decimal).Value = dg.Item("sf_cost", oto0).Value
                    sql_c_s.Parameters.Add("@sf_total", SqlDbType.Decimal).Value = dg.Item("sf_total", oto0).Value
                    sql_c_s.Parameters.Add("@serials", SqlDbType.NVarChar).Value = dg.Item("serials", oto0).Value
                    sql_c_s.Parameters.Add("@shohna", SqlDbType.NVarChar).Value = dg.Item("shohna", oto0).Value
                    sql_c_s.Parameters.Add("@tot", SqlDbType.NVarChar).Value = dg.Item("tot", oto0).Value
                    sql_c_s.Parameters.Add("@model", SqlDbType.NVarChar).Value = dg.Item("model", oto0).Value
                    sql_c_s.Parameters.Add("@wasf", SqlDbType.NVarChar).Value = dg.Item("wasf", oto0).Value
                    sql_c_s.Parameters.Add("@added", SqlDbType.Decimal).Value = dg.Item("added", oto0).Value
                    sql_c_s.Parameters.Add("@id_ky", SqlDbType.NVarChar).Value = id_ky.Text

                    sql_c_s.ExecuteNonQuery()

                    Conn.Close()

                ElseIf dg.Item(14, oto0).Value = "edit" Then


                    Dim cmdv As New SqlCommand
                    cmdv.Connection = Conn
                    cmdv.CommandType = CommandType.Text
                    cmdv.CommandText = "UPDATE sub_gard SET sf_count=@sf_count,sf_cost=@sf_cost,sf_total=@sf_total,sf_reph=@sf_reph,added=@added,sf_total_rel=@sf_total_rel,serials=@serials,shohna=@shohna,wasf=@wasf,model=@model WHERE oto=@oto"
                    ' Values go in as strings through AddWithValue, so SQL Server converts them to
                    ' the column types; a value that cannot convert throws, and the Catch below
                    ' handles it.
                    cmdv.Parameters.AddWithValue("@sf_count", dg.Item("sf_count", oto0).Value & "")
                    cmdv.Parameters.AddWithValue("@sf_cost", dg.Item("sf_cost", oto0).Value & "")
                    cmdv.Parameters.AddWithValue("@sf_total", dg.Item("sf_total", oto0).Value & "")
                    cmdv.Parameters.AddWithValue("@sf_reph", dg.Item("sf_reph", oto0).Value & "")
                    cmdv.Parameters.AddWithValue("@added", dg.Item("added", oto0).Value & "")
                    cmdv.Parameters.AddWithValue("@sf_total_rel", dg.Item("sf_total_rel", oto0).Value & "")
                    cmdv.Parameters.AddWithValue("@serials", dg.Item("serials", oto0).Value & "")
                    cmdv.Parameters.AddWithValue("@shohna", dg.Item("shohna", oto0).Value & "")
                    cmdv.Parameters.AddWithValue("@wasf", dg.Item("wasf", oto0).Value & "")
                    cmdv.Parameters.AddWithValue("@model", dg.Item("model", oto0).Value & "")
                    cmdv.Parameters.AddWithValue("@oto", dg.Item("oto", oto0).Value & "")

                    Conn.Open()

                    cmdv.ExecuteNonQuery()
                    Conn.Close()

                End If
            Next
        Catch ex As Exception
            ' Closes the shared connection and rethrows, so sav's Catch shows the error message.
            Conn.Close()
            Throw
        End Try
    End Sub


    Private Sub Button37_Click(sender As Object, e As EventArgs)

        ' Only the numeric total goes to f_sumery, through Val.
        f_sumery.fs_total.Text = Val(fs_total.Text)
        f_sumery.Show()
    End Sub

    Private Function sql_str(ByVal s As String) As String
        ' Doubles every single quote so the text fits inside a '...' SQL literal; for example, a'b
        ' becomes a''b. Nothing gives an empty string. The % and _ characters are not changed, so
        ' they still act as wildcards inside LIKE patterns.
        If s Is Nothing Then Return ""
        Return s.Replace("'", "''")
    End Function
End Class
