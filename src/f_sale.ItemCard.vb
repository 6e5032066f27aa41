' Supports a sales invoice form. It opens a summary dialog and copies its totals back, fills an
' item popup (memo) with prices, last sale and purchase values, an image and per-store balances,
' and recomputes the customer balance shown in am2. Values flow from text boxes into lookups
' through DLookup, DLast and Dsum, or into parameterized queries on the shared Conn, which is
' opened and closed around each query. Button13 fills memo and calls fill_rassed before showing
' it, and ssm and safi_am_0 are filled by other handlers before they are read.
Imports System.Data.SqlClient

Partial Public Class f_sale
    Inherits System.Windows.Forms.Form

#Region "Variables"
#End Region

    ''' <summary>
    ''' Doubles single quotes so text can sit inside a quoted SQL literal, and turns Nothing into an
    ''' empty string; for example a'b becomes a''b.
    ''' </summary>
    Private Shared Function SqlText(ByVal value As String) As String
        Return If(value, String.Empty).Replace("'", "''")
    End Function

    ''' <summary>
    ''' Sets the user form's name box, uu_ss and SQLstr_users2 before t_Open_user21 runs, so that
    ''' call sees the current user's values.
    ''' </summary>
    Private Sub Button7_Click_3(sender As Object, e As EventArgs) Handles Button7.Click
        user21.uu.Text = My.Settings.user_in
        uu_ss = My.Settings.user_in
        SQLstr_users2 = "SELECT * FROM users WHERE U_username='" & SqlText(My.Settings.user_in) & "'"
        user21.Show()
        user21.t_Open_user21()
    End Sub

    Private Sub Button8_Click(sender As System.Object, e As System.EventArgs) Handles Button8.Click
        Dim f_sumery As New f_sumery
        ' Fills the dialog's box_name combo with the names of accounts whose ac_kind equals the
        ' given literal, before the current selection is copied into it.
        ComboBoxData_non(f_sumery.box_name, "acounts", "ac_name", "ac_kind='صندوق'", "ac_name")
        f_sumery.box_name.Text = box_name.Text
        f_sumery.fs_total.Text = fs_total.Text
        f_sumery.fs_khasm_p.Text = fs_khasm_p.Text
        f_sumery.fs_khasm_c.Text = fs_khasm_c.Text
        f_sumery.fs_safi_a.Text = fs_safi_a.Text
        f_sumery.fs_safi.Text = fs_safi.Text
        f_sumery.cash.Text = fs_madfo.Text
        f_sumery.fs_baki.Text = fs_baki.Text

        f_sumery.f.Text = "f_sale"
        f_sumery.cash.Text = cash.Text
        f_sumery.net.Text = net.Text
        f_sumery.resale.Text = resale.Text
        f_sumery.pcash.Text = pcash.Text
        f_sumery.back.Text = back.Text

        f_sumery.fs_madfo.Text = fs_madfo.Text
        f_sumery.tax.Text = f_tax.Text
        f_sumery.box_name.Text = box_name.Text

        f_sumery.pcash.Focus()

        ' Totals are copied back only when the dialog returns OK. Any other result leaves the
        ' invoice fields unchanged.
        If f_sumery.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            TotalAmount.Text = f_sumery.fs_safi_a.Text
            fs_total.Text = f_sumery.fs_total.Text
            fs_khasm_p.Text = f_sumery.fs_khasm_p.Text
            ' CDec throws on empty or non-numeric text. "#.00" always shows two decimals but drops
            ' a leading zero, so 5 becomes "5.00" and 0.5 becomes ".50".
            fs_khasm_c.Text = CDec(f_sumery.fs_khasm_c.Text).ToString("#.00")
            fs_safi.Text = f_sumery.fs_safi.Text
            fs_safi_a.Text = f_sumery.fs_safi_a.Text
            fs_madfo.Text = f_sumery.fs_madfo.Text
            fs_baki.Text = CDec(f_sumery.fs_baki.Text).ToString("#.00")
            cash.Text = f_sumery.cash.Text
            net.Text = f_sumery.net.Text
            resale.Text = f_sumery.resale.Text
            pcash.Text = f_sumery.pcash.Text
            back.Text = f_sumery.back.Text
            box_name.Text = f_sumery.box_name.Text
            ' gerTotal's result for grid column 14 minus the cash discount; for example 120 - 20
            ' gives "100.00".
            fs_reph.Text = (Val(gerTotal(Me.dg, 14)) - Val(NZ(fs_khasm_c.Text))).ToString("#.00")
            ' Prior customer balance plus the unpaid remainder; for example 300 + 50 gives "350".
            am2.Text = CStr(safi_am_0 + CDbl(fs_baki.Text))
        End If
        ' A form shown with ShowDialog is not disposed when it closes, so it is released here.
        f_sumery.Dispose()
    End Sub

    Private Sub Button9_Click(sender As System.Object, e As System.EventArgs)
        MsgBox(dg(17, 0).Value)
        MsgBox(dg.Item("setu", 0).Value)
    End Sub

    Private Sub Button9_Click_1(sender As Object, e As EventArgs) Handles Button9.Click
        ' rep1 gets the net figure through the tolerant Val. rep0 adds the discount back through
        ' CDbl, which throws on non-numeric text; for example 100 + 20 gives 120.
        reph_in.rep1.Text = Val(fs_reph.Text)
        reph_in.rep0.Text = CDbl(fs_reph.Text) + CDbl(fs_khasm_c.Text)
        reph_in.Show()
    End Sub

    Private Sub dg_CellFormatting(sender As Object, e As System.Windows.Forms.DataGridViewCellFormattingEventArgs) Handles dg.CellFormatting
        With Me.dg
            ' Alternating rows are painted Gainsboro and GhostWhite. These are set again on every
            ' formatting event.
            .RowsDefaultCellStyle.BackColor = Color.Gainsboro
            .AlternatingRowsDefaultCellStyle.BackColor = Color.GhostWhite
        End With
    End Sub

    Private Sub Button13_Click(sender As System.Object, e As System.EventArgs) Handles Button13.Click

        ' Nothing is loaded or shown unless an item code is entered.
        If Not String.IsNullOrEmpty(k_n_nom0.Text) Then
            Dim ff As String = DLookup("Txte_image", "kinds", "k_code ='" & SqlText(k_n_nom0.Text) & "'")
            memo.a2.Text = DLookup("k_unit_price1", "kind_in", "k_code='" & SqlText(k_n_nom0.Text) & "' and k_unit_name='" & SqlText(k_unit_name0.Text) & "'")
            memo.a3.Text = DLookup("k_unit_price2", "kind_in", "k_code='" & SqlText(k_n_nom0.Text) & "' and k_unit_name='" & SqlText(k_unit_name0.Text) & "'")
            memo.a4.Text = DLookup("k_unit_price3", "kind_in", "k_code='" & SqlText(k_n_nom0.Text) & "' and k_unit_name='" & SqlText(k_unit_name0.Text) & "'")
            memo.a5.Text = NZ(DLast("oto", "sf_sale", "last_sale_for_cust", "sf_k_code='" & SqlText(k_n_nom0.Text) & "' and sf_k_unit_name='" & SqlText(k_unit_name0.Text) & "'"))
            memo.a6.Text = NZ(DLookup("k_uint_puy", "kind_in", "k_code='" & SqlText(k_n_nom0.Text) & "' and k_unit_name ='" & SqlText(k_unit_name0.Text) & "'"))
            memo.a7.Text = NZ(DLast("oto", "sf_cost", "sub_purch", "sf_k_code='" & SqlText(k_n_nom0.Text) & "' and sf_k_unit_name='" & SqlText(k_unit_name0.Text) & "'"))
            memo.place1.Text = NZ(DLookup("place1", "kinds", "k_code='" & SqlText(k_n_nom0.Text) & "' "))
            memo.place2.Text = NZ(DLookup("place2", "kinds", "k_code='" & SqlText(k_n_nom0.Text) & "' "))
            Dim frt As Double = 0.0
            ' If the remaining quantity (chk_raseed minus ssm) is below 1, the stored purchase
            ' price from f_in is used. Otherwise a weighted average cost is computed from purchase
            ' rows.
            If Val(NZ(chk_raseed.Text) - Val(ssm.Text)) < 1 Then
                memo.a8.Text = NZ(DLookup("k_uint_puy", "f_in", "k_code='" & SqlText(k_n_nom0.Text) & "' and k_unit_name ='" & SqlText(k_unit_name0.Text) & "'"))
            ElseIf Val(NZ(chk_raseed.Text) - Val(ssm.Text)) >= 1 Then
                Dim SQLstr_lv_project As String = ""
                SQLstr_lv_project = "SELECT * from p_avrg "
                SQLstr_lv_project = SQLstr_lv_project & " WHERE sf_k_code = @k_code" &
                " And sf_k_unit_name = @k_unit_name"
                ' Newest rows come first, so the average covers the most recent purchases.
                SQLstr_lv_project = SQLstr_lv_project & " Order By fs_date DESC"
                Conn.Open()
                Dim commu As New SqlCommand(SQLstr_lv_project, Conn)
                commu.Parameters.AddWithValue("@k_code", k_n_nom0.Text)
                commu.Parameters.AddWithValue("@k_unit_name", k_unit_name0.Text)
                Dim Adam As New SqlDataAdapter(commu)
                Dim DaTba As New DataSet()
                ' The Finally block closes Conn even if Fill throws.
                Try
                    Adam.Fill(DaTba, "Tablev")
                Finally
                    Conn.Close()
                End Try

                Dim i11 As Integer = 0
                Dim countSum As Double = 0, costSum As Double = 0
                ' Accumulates cost × count over rows until the running count reaches the remaining
                ' quantity. For example, with rows (10, 5) and (12, 10) and 8 needed: the first
                ' row gives 50/5 = 10, and 5 < 8 so the loop continues; the second gives 170/15 =
                ' 11.33, and 15 ≥ 8 so it stops. If there are no rows, frt stays 0.
                For i11 = 0 To DaTba.Tables(0).Rows.Count - 1
                    costSum = costSum + Val(DaTba.Tables(0).Rows(i11)("sf_cost").ToString) * Val(DaTba.Tables(0).Rows(i11)("sf_count").ToString)
                    countSum = countSum + Val(DaTba.Tables(0).Rows(i11)("sf_count").ToString)
                    frt = Math.Round(costSum / countSum, 2)
                    If countSum >= Val(chk_raseed.Text) - Val(ssm.Text) Then Exit For
                Next i11
                memo.a8.Text = frt
            End If
            If Not String.IsNullOrEmpty(ff) Then
                Dim oldImg As System.Drawing.Image = memo.Pic1.Image
                ' Builds the path from img_path in prop plus the stored file name. The old image
                ' is disposed only after the replacement is assigned, so the PictureBox never
                ' holds a disposed image.
                memo.Pic1.Image = System.Drawing.Image.FromFile(DLookup2("img_path", "prop") & "\" & ff)
                If oldImg IsNot Nothing Then oldImg.Dispose()
            End If

            fill_rassed()

            memo.Show()
        End If
    End Sub

    ''' <summary>
    ''' Lists each store with its balance for the current item code and unit in memo.List1. Errors
    ''' are shown in a message box and the connection is closed.
    ''' </summary>
    Sub fill_rassed()
        Try
            memo.List1.Items.Clear()
            ' Closes Conn first, because Open throws on a connection that is already open.
            If Conn.State = ConnectionState.Open Then Conn.Close()
            Conn.Open()
            Dim sql As String = String.Empty
            ' With u_fasl "True", rows are restricted to the current year and not summed.
            ' Otherwise balances are summed across years per store and k_nosale.
            If u_fasl = "True" Then
                sql = "SELECT stor_name,raseed,k_nosale from f_in_2 where k_code=@k_code and k_unit_name=@k_unit_name and yr =@yr"
            Else
                sql = "SELECT stor_name,SUM(raseed) AS raseed,k_nosale from f_in_2 where k_code=@k_code and k_unit_name=@k_unit_name GROUP BY stor_name, k_nosale "
            End If
            Dim commu As New SqlCommand(sql, Conn)
            commu.Parameters.AddWithValue("@k_code", k_n_nom0.Text)
            commu.Parameters.AddWithValue("@k_unit_name", k_unit_name0.Text)
            ' @yr is added only here, since only the per-year query references it.
            If u_fasl = "True" Then commu.Parameters.AddWithValue("@yr", CStr(curnt_year))
            Dim Adam As New SqlDataAdapter(commu)
            Dim DaTba As New DataSet()
            Adam.Fill(DaTba, "Table")
            Dim i As Integer = 0
            For i = 0 To DaTba.Tables(0).Rows.Count - 1
                Dim itm(2) As String
                itm(0) = DaTba.Tables(0).Rows(i)("stor_name").ToString
                itm(1) = DaTba.Tables(0).Rows(i)("raseed").ToString
                ' Items flagged k_nosale show a label instead of a balance. CBool throws on
                ' non-boolean text, which the Catch reports.
                If CBool(DaTba.Tables(0).Rows(i)("k_nosale").ToString) = True Then itm(1) = "صنف خدمي"
                Dim lvt As New ListViewItem(itm)
                memo.List1.Items.Add(lvt)
            Next i
            Conn.Close()
        Catch ex As Exception
            MsgBox(ex.ToString)
            Conn.Close()
        End Try
    End Sub

    Private Sub ac_name0_KeyUp(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles ac_name0.KeyUp
        ' Enter opens the account dialog with the typed text, the customer kind literal and this
        ' form's name. ShowDialog blocks, so the Focus calls run after the dialog closes.
        If e.KeyCode = Keys.Enter Then
            acount_in.frms.Text = "f_sale"
            acount_in.ac_kind00.Text = "عميل"
            acount_in.s1.Text = ac_name0.Text
            acount_in.ShowDialog()
            acount_in.Focus()
            acount_in.s1.Focus()
        End If
    End Sub

    Private Sub ToggleSwitch1_Toggled(sender As Object, e As EventArgs) Handles Toggo.Toggled
    End Sub

    Private Sub Panel5_Paint(sender As Object, e As PaintEventArgs) Handles Panel5.Paint

    End Sub

    Private Sub ac_tax_CheckedChanged(sender As Object, e As EventArgs) Handles ac_tax.CheckedChanged
    End Sub

    Private Sub f_sale_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        ' Only when this form is the configured default form and u_end_prog is "True" does closing
        ' it close every open form.
        If Not String.IsNullOrEmpty(u_defult_form) And Not u_defult_form = "بلا" Then
            If u_defult_form = "فاتورة المبيعات" Then
                If u_end_prog = "True" Then
                    Try
                        ' Iterates from the end because each Close removes the form from
                        ' OpenForms. If closing fails, End terminates the application.
                        For i = My.Application.OpenForms.Count - 1 To 0 Step -1
                            My.Application.OpenForms.Item(i).Close()
                        Next i
                    Catch ex As Exception
                        End
                    End Try
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Builds the filter for the customer's account, with the year filter when u_fasl is "True" and
    ''' the branch filter. It excludes entries whose tot is "بيع-" plus this invoice id, so the
    ''' current invoice is not counted twice.
    ''' </summary>
    Private Sub Button16_Click(sender As Object, e As EventArgs)
        Dim sq As String = String.Empty
        Dim tot1 = "بيع-" & id_ky.Text
        sq &= " ac_code='" & "" & SqlText(ac_code0.Text) & "" & "'"
        If u_fasl = "True" Then sq &= " and yr ='" & curnt_year & "'"
        sq &= " and branch_id ='" & c_Branch_Id & "'"
        sq &= " and branch_id ='" & c_Branch_Id & "'"
        sq &= " and tot <>'" & SqlText(tot1) & "'"
        Dim maden As Double = Dsum("ac_maden", "all_hesabat3", sq)
        Dim dayen As Double = Dsum("ac_dayen", "all_hesabat3", sq)
        ' Debit minus credit; for example 500 - 200 gives 300. am2 then adds fs_baki to this.
        safi_am_0 = NZ(maden - dayen)
        am2.Text = CStr(safi_am_0 + CDbl(fs_baki.Text))
    End Sub

    Private Sub sale_price_SelectedIndexChanged(sender As Object, e As EventArgs) Handles sale_price.SelectedIndexChanged
    End Sub

    Private Sub Panel2_Paint(sender As Object, e As PaintEventArgs) Handles Panel2.Paint
    End Sub

    Private Sub Button11_Click_1(sender As Object, e As EventArgs) Handles Button11.Click
        f_memo.memo.Text = fs_memo.Text
        ' The edited note is copied back only on OK.
        If f_memo.ShowDialog = DialogResult.OK Then
            fs_memo.Text = f_memo.memo.Text
        End If
    End Sub

    Private Sub Button16_Click_1(sender As Object, e As EventArgs)
        Dim S1 As String = 0
        ' Sums sf_count over grid rows with the same item code and unit into ssm. Button13
        ' subtracts this from chk_raseed. For example, rows with counts 3 and 2 give "5".
        For z = 0 To dg.RowCount - 1
            If dg.Rows(z).Cells("sf_k_code").Value = k_n_nom0.Text And dg.Rows(z).Cells("sf_k_unit_name").Value = k_unit_name0.Text Then
                S1 += CDbl(Val(dg.Rows(z).Cells("sf_count").Value))
            End If
        Next z
        ssm.Text = S1
    End Sub

    Private Sub s_date_Leave(sender As Object, e As EventArgs) Handles s_date.Leave
        ' In edit mode the date's year must match the stored yr of this invoice. In new mode it
        ' must match curnt_year. On a mismatch a message is shown and focus returns to the date.
        If hala.Text = "edit" Then
            If Not Year(CDate(s_date.EditValue)) = DLookup("yr", "f_sale", "id_ky ='" & SqlText(id_ky.Text) & "'").ToString() Then
                msgbox_f0("التاريخ المعدل ليس للعام الحالي")
                s_date.Focus()
            Else
                ' The time is refreshed only when an edited date passes the year check.
                s_time.EditValue = Date.Now.TimeOfDay
            End If
        ElseIf hala.Text = "new" Then
            If Not Year(CDate(s_date.EditValue)) = curnt_year Then
                msgbox_f0("التاريخ المعدل ليس للعام الحالي قم بإعادة الدخول بالسنة المالية المناسبة")
                s_date.Focus()
            End If
        End If
    End Sub

    Private Sub Button16_Click_2(sender As Object, e As EventArgs)
        MsgBox(u_p_cost)
        If u_p_cost = "3" Then
            MsgBox(u_p_cost)
        End If
    End Sub

    Private Sub Button16_Click_3(sender As Object, e As EventArgs)
        ' Gives Picx2's width to Split1 and moves Split1 to left 0. For example, widths 600 and
        ' 200 give Split1 a width of 800 at position 0.
        Split1.Width += Picx2.Width
        Picx2.Width = 0
        Split1.Left = Picx2.Width
        Picx2.Visible = False
    End Sub

    Private Sub Label11_Click(sender As Object, e As EventArgs) Handles Label11.Click
        memo_s.Show()
    End Sub
End Class
