' Handles item entry, stock and price display, printing and the totals dialog for this form. An
' item picked in the kind_in list feeds the entry fields through its ListView sub-item columns.
' Its price comes from one of three price-level columns or from the customer's last recorded sale,
' depending on shared flags. Totals go to a new f_sumery dialog and come back only when it closes
' with OK. Shared module state (u_fasl, curnt_year, c_Branch_Id, the Conn connection) sets the
' year and branch filters and supplies the connection that fill_rassed reopens.
Imports System.Drawing.Printing
Imports System.Data.OleDb
Imports System.Data
Imports System.Data.SqlClient
Imports System.Management
Imports DevExpress.XtraReports.UI

Partial Public Class re_sale
    Inherits System.Windows.Forms.Form

    Private Sub CheckButton1_CheckedChanged_2(sender As Object, e As EventArgs)
        ' Right-aligns the popup with the item field: Left 100, Width 200 and popup width 250 give
        ' Left 50; Top sits three field heights plus 5 pixels below the field's top.
        kind_in.Left = Me.k_n_nom.Left + Me.k_n_nom.Width - kind_in.Width
        kind_in.Top = Me.k_n_nom.Top + 3 * Me.k_n_nom.Height + 5
        kind_in.s1.Text = k_n_nom.Text
        kind_in.stor_name0.Text = stor_name.Text
        kind_in.f.Text = "re_sale"
        kind_in.fill_all_kinds()
        kind_in.Show()
        k_n_nom.Focus()
    End Sub
    Private Sub Button7_Click_2(sender As Object, e As EventArgs)
        print_invoice()
    End Sub
    Private Sub But7_Click(sender As Object, e As EventArgs) Handles But7.Click
        ' Any runtime error is skipped and execution continues, so an empty item list at the
        ' Items(0) preselection below does not stop the handler.
        On Error Resume Next
        Dim ddl As Decimal
        kind_in.Left = Me.k_n_nom.Left + Me.k_n_nom.Width - kind_in.Width
        kind_in.Top = Me.k_n_nom.Top + 3 * Me.k_n_nom.Height + 5
        kind_in.s1.Text = k_n_nom.Text
        kind_in.stor_name0.Text = stor_name.Text
        kind_in.f.Text = "re_sale"
        kind_in.fill_all_kinds()
        kind_in.Focus()
        kind_in.ListView1.Items(0).Selected() = True
        kind_in.ListView1.Items(0).Focused() = True
        If kind_in.ShowDialog = Windows.Forms.DialogResult.OK Then ' لو اخترت صنف

            If kind_in.ListView1.SelectedItems.Count > 0 Then
                kind_in.oto.Text = kind_in.ListView1.SelectedItems(0).Text
                kind_in.k_code.Text = kind_in.ListView1.SelectedItems(0).SubItems(1).Text
                k_name0.Text = kind_in.ListView1.SelectedItems(0).SubItems(2).Text
                k_unit_name0.Text = kind_in.ListView1.SelectedItems(0).SubItems(3).Text
                ' ddl holds the last recorded "oto" value for this item, customer account and
                ' unit. Single quotes are doubled so names containing apostrophes keep the
                ' criteria string intact.
                ddl = NZ(DLast("oto", "sf_sale", "last_sale_for_cust", "sf_k_code='" & Replace(kind_in.k_code.Text, "'", "''") & "' and ac_code='" & Replace(ac_code0.Text, "'", "''") & "' and sf_k_unit_name='" & Replace(k_unit_name0.Text, "'", "''") & "'"))
                ' Price choice: with no customer code, or with v_chk3 set to "False", sub-items 5,
                ' 6 or 7 are used for price index 0, 1 or 2. Otherwise a positive last-sale value
                ' wins and zero falls back to the price level. Any other index, or a negative ddl,
                ' leaves sale_p unchanged.
                If Not String.IsNullOrEmpty(ac_code0.Text) Then
                    If v_chk3 = "False" Then
                        Select Case sale_price.SelectedIndex
                            Case 0
                                sale_p.Text = kind_in.ListView1.SelectedItems(0).SubItems(5).Text
                            Case 1
                                sale_p.Text = kind_in.ListView1.SelectedItems(0).SubItems(6).Text
                            Case 2
                                sale_p.Text = kind_in.ListView1.SelectedItems(0).SubItems(7).Text
                        End Select
                    Else
                        If ddl > 0 Then
                            ' Repeats the lookup whose result is already in ddl, so sale_p
                            ' receives the same last-sale value.
                            sale_p.Text = NZ(DLast("oto", "sf_sale", "last_sale_for_cust", "sf_k_code='" & Replace(kind_in.k_code.Text, "'", "''") & "' and ac_code='" & Replace(ac_code0.Text, "'", "''") & "' and sf_k_unit_name='" & Replace(k_unit_name0.Text, "'", "''") & "'"))
                        ElseIf ddl = 0 Then
                            Select Case sale_price.SelectedIndex
                                Case 0
                                    sale_p.Text = kind_in.ListView1.SelectedItems(0).SubItems(5).Text
                                Case 1
                                    sale_p.Text = kind_in.ListView1.SelectedItems(0).SubItems(6).Text
                                Case 2
                                    sale_p.Text = kind_in.ListView1.SelectedItems(0).SubItems(7).Text
                            End Select
                        End If
                    End If
                Else
                    Select Case sale_price.SelectedIndex
                        Case 0
                            sale_p.Text = kind_in.ListView1.SelectedItems(0).SubItems(5).Text
                        Case 1
                            sale_p.Text = kind_in.ListView1.SelectedItems(0).SubItems(6).Text
                        Case 2
                            sale_p.Text = kind_in.ListView1.SelectedItems(0).SubItems(7).Text
                    End Select
                End If
                k_khasm0.Text = kind_in.ListView1.SelectedItems(0).SubItems(8).Text
                ' Combines code and unit name, so code "A12" with unit "box" gives "A12-box".
                tot0.Text = kind_in.k_code.Text & "-" & kind_in.ListView1.SelectedItems(0).SubItems(3).Text
                k_khasm0_c.Text = "0"
                k_n_nom.Text = kind_in.ListView1.SelectedItems(0).SubItems(2).Text
                k_n_nom0.Text = kind_in.k_code.Text
                ' Relies on implicit string-to-Boolean conversion of the sub-item text, so it must
                ' read as a Boolean such as "True" or "False".
                k_tax.Checked = kind_in.ListView1.SelectedItems(0).SubItems(16).Text
                k_tax_valu.Text = kind_in.ListView1.SelectedItems(0).SubItems(17).Text
                ' Reset first so the balance shows 0 unless the condition below recomputes it.
                chk_raseed.Text = 0
                ' The stock balance is summed only when p_rassed is "False" or u_p_cost is "3".
                ' When u_fasl is "True" the sum is also limited to the current year; both queries
                ' are limited to the current branch.
                If p_rassed = "False" Or u_p_cost = "3" Then
                    If u_fasl = "True" Then
                        ' "#.00" formatting turns 12.5 into "12.50" and a zero sum into ".00".
                        chk_raseed.Text = Val(Dsum("raseed", "f_in_2", "k_code='" & Replace(k_n_nom0.Text, "'", "''") & "' and k_unit_name='" & Replace(k_unit_name0.Text, "'", "''") & "' and yr ='" & curnt_year & "'" & " and branch_id = '" & c_Branch_Id & "'")).ToString("#.00")
                    Else
                        chk_raseed.Text = Val(Dsum("raseed", "f_in_2", "k_code='" & Replace(k_n_nom0.Text, "'", "''") & "' and k_unit_name='" & Replace(k_unit_name0.Text, "'", "''") & "'" & " and branch_id = '" & c_Branch_Id & "'")).ToString("#.00")
                    End If
                End If
                countt.Focus()
                ' With ChkB1 checked, the line is added at once through Button1 and focus returns
                ' to the item field for the next entry.
                If ChkB1.Checked Then
                    Button1.PerformClick()
                    k_n_nom.Focus()
                End If

            End If
        End If

    End Sub
    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click

        ' The print count is set before either print routine runs.
        c_print = u_print_count
        ' Prints on roll paper or on full A4 paper; any other value of re_sale_kind prints
        ' nothing.
        If re_sale_kind = "ورقة رول" Then
            print_invoice()
        ElseIf re_sale_kind = "ورقة كاملة a4" Then
            print_invoice2()

        End If

    End Sub
    Private Sub Button7_Click_3(sender As Object, e As EventArgs)
        user21.uu.Text = My.Settings.user_in
        uu_ss = My.Settings.user_in
        ' The query string is assigned before t_Open_user21 is called, with the user name's quotes
        ' doubled.
        SQLstr_users2 = "SELECT * FROM users WHERE U_username='" & Replace(My.Settings.user_in, "'", "''") & "'"
        user21.Show()
        user21.t_Open_user21()
    End Sub
    Private Sub Button8_Click(sender As Object, e As EventArgs) Handles Button8.Click

        Dim rr As Boolean
        Dim f = New f_sumery
        ' Fills the dialog's box list with account names whose kind matches the given cash-box
        ' value.
        ComboBoxData_non(f.box_name, "acounts", "ac_name", "ac_kind='صندوق'", "ac_name")
        f.box_name.Text = box_name.Text
        f.fs_total.Text = fs_total.Text
        f.fs_khasm_p.Text = fs_khasm_p.Text
        f.fs_khasm_c.Text = fs_khasm_c.Text
        f.fs_safi_a.Text = fs_safi_a.Text
        f.fs_safi.Text = fs_safi.Text
        f.cash.Text = fs_madfo.Text
        f.fs_baki.Text = fs_baki.Text
        f.f.Text = "re_sale"
        f.cash.Text = cash.Text
        f.net.Text = net.Text
        f.resale.Text = resale.Text
        f.pcash.Text = pcash.Text
        f.back.Text = back.Text
        f.fs_madfo.Text = fs_madfo.Text
        f.tax.Text = f_tax.Text
        f.pcash.Focus()
        ' Values flow back only on OK; cancelling leaves every field on this form as it was.
        If f.ShowDialog = Windows.Forms.DialogResult.OK Then
            TotalAmount.Text = f.fs_safi_a.Text
            fs_total.Text = f.fs_total.Text
            fs_khasm_p.Text = f.fs_khasm_p.Text
            ' CDec throws on empty or non-numeric text; these two fields are re-formatted to two
            ' decimals.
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
            ' Net value is the grid total of column 14 minus the cash discount: 500 and 20 give
            ' "480.00".
            fs_reph.Text = (Val(gerTotal(dg, 14)) - Val(NZ(fs_khasm_c.Text))).ToString("#.00")
            box_name.Text = f.box_name.Text
        End If
    End Sub
    Private Sub Button9_Click(sender As Object, e As EventArgs)

        MsgBox(dg.Item(17, 0).Value)
        MsgBox(dg.Item("setu", 0).Value)
    End Sub


    Private Sub Button9_Click_1(sender As Object, e As EventArgs)
        reph_in.rep1.Text = Val(fs_reph.Text)
        ' Adds the discount back to get the gross value, e.g. 480 + 20 = 500. CDbl throws on empty
        ' text, where Val would return 0.
        reph_in.rep0.Text = (CDbl(fs_reph.Text) + CDbl(fs_khasm_c.Text))
        reph_in.Show()
    End Sub

    Private Sub dg_CellFormatting(sender As Object, e As DataGridViewCellFormattingEventArgs) Handles dg.CellFormatting
        With dg
            ' Reapplied on every formatting event; rows get alternating background colours.
            .RowsDefaultCellStyle.BackColor = Color.Gainsboro
            .AlternatingRowsDefaultCellStyle.BackColor = Color.GhostWhite

        End With
    End Sub

    Private Sub Button13_Click(sender As Object, e As EventArgs) Handles Button13.Click

        ' Does nothing until an item code has been chosen.
        If Not String.IsNullOrEmpty(k_n_nom0.Text) Then
            Dim k_img As String = DLookup("Txte_image", "kinds", "k_code ='" & Replace(k_n_nom0.Text, "'", "''") & "'")
            memo.a2.Text = DLookup("k_unit_price1", "kind_in", "k_code='" & Replace(k_n_nom0.Text, "'", "''") & "' and k_unit_name='" & Replace(k_unit_name0.Text, "'", "''") & "'")
            memo.a3.Text = DLookup("k_unit_price2", "kind_in", "k_code='" & Replace(k_n_nom0.Text, "'", "''") & "' and k_unit_name='" & Replace(k_unit_name0.Text, "'", "''") & "'")
            memo.a4.Text = DLookup("k_unit_price3", "kind_in", "k_code='" & Replace(k_n_nom0.Text, "'", "''") & "' and k_unit_name='" & Replace(k_unit_name0.Text, "'", "''") & "'")
            ' Unlike the lookup in But7_Click, this last-sale lookup has no customer filter, so it
            ' can return the item's last sale to any customer.
            memo.a5.Text = NZ(DLast("oto", "sf_sale", "last_sale_for_cust", "sf_k_code='" & Replace(k_n_nom0.Text, "'", "''") & "' and sf_k_unit_name='" & Replace(k_unit_name0.Text, "'", "''") & "'"))
            memo.a6.Text = NZ(DLookup("k_uint_puy", "kind_in", "k_code='" & Replace(k_n_nom0.Text, "'", "''") & "' and k_unit_name ='" & Replace(k_unit_name0.Text, "'", "''") & "'"))
            memo.a7.Text = NZ(DLast("oto", "sf_cost", "sub_purch", "sf_k_code='" & Replace(k_n_nom0.Text, "'", "''") & "' and sf_k_unit_name='" & Replace(k_unit_name0.Text, "'", "''") & "'"))
            ' The average purchase price is rounded to two decimals before display.
            memo.a8.Text = Math.Round(NZ(DLookup("av", "purch_av", "sf_k_code= '" & Replace(k_n_nom0.Text, "'", "''") & "' and sf_k_unit_name= '" & Replace(k_unit_name0.Text, "'", "''") & "'")), 2)

            If Not String.IsNullOrEmpty(k_img) Then
                ' The previous image is disposed only after the new one is assigned, so the
                ' picture box never holds a disposed image.
                Dim old_img As Image = memo.Pic1.Image
                ' The file path is the img_path folder joined to the item's stored image file
                ' name.
                memo.Pic1.Image = Image.FromFile(DLookup2("img_path", "prop") & "\" + k_img)
                If old_img IsNot Nothing Then old_img.Dispose()
            End If
            fill_rassed()
            memo.Show()
        End If
    End Sub
    Sub fill_rassed()
        Try
            memo.List1.Items.Clear()
            ' Closing first keeps Open from throwing when the shared connection was left open.
            If Conn.State = ConnectionState.Open Then
                Conn.Close()
            End If
            Conn.Open()

            Dim SQLstr_in As String = String.Empty
            If u_fasl = True Then
                ' Parameters are used here instead of concatenated text; the year filter and its
                ' @yr parameter are added only when u_fasl is True.
                SQLstr_in = "SELECT stor_name,raseed,k_nosale from f_in_2 where k_code=@k_code and k_unit_name=@k_unit_name and yr =@yr"
            Else
                SQLstr_in = "SELECT stor_name,raseed,k_nosale from f_in_2 where k_code=@k_code and k_unit_name=@k_unit_name "
            End If
            Dim COmd As New SqlClient.SqlCommand(SQLstr_in, Conn)
            COmd.Parameters.AddWithValue("@k_code", k_n_nom0.Text)
            COmd.Parameters.AddWithValue("@k_unit_name", k_unit_name0.Text)
            If u_fasl = True Then COmd.Parameters.AddWithValue("@yr", CStr(curnt_year))
            Dim DR As New SqlClient.SqlDataAdapter(COmd)
            Dim DS As New DataSet
            DR.Fill(DS, "Table")
            Dim a As Integer = 0
            For a = 0 To DS.Tables(0).Rows.Count - 1
                ' Holds three slots, but only store name and balance are filled.
                Dim CList(2) As String
                CList(0) = DS.Tables(0).Rows(a)("stor_name").ToString
                CList(1) = DS.Tables(0).Rows(a)("raseed").ToString

                ' Service items show a text label in place of a balance. CBool throws on an empty
                ' or null value, which jumps to the catch and leaves the remaining rows out.
                If CBool(DS.Tables(0).Rows(a)("k_nosale").ToString) Then
                    CList(1) = "صنف خدمي"
                End If
                Dim t As New ListViewItem(CList)
                memo.List1.Items.Add(t)
            Next
            Conn.Close()
        Catch ex As Exception
            ' Shows the full exception text and closes the connection so the next call can reopen
            ' it.
            MsgBox(ex.ToString)
            Conn.Close()
        End Try
    End Sub

    Private Sub s_date_Leave(sender As Object, e As EventArgs) Handles s_date.Leave
        ' In edit mode the date's year must equal the stored yr of this record. In new mode it
        ' must equal curnt_year. On a mismatch, a message is shown and focus returns to the date
        ' field.
        If hala.Text = "edit" Then
            If Not Year(s_date.EditValue) = DLookup("yr", "re_sale", "id_ky ='" & Replace(id_ky.Text, "'", "''") & "'").ToString() Then
                msgbox_f0("التاريخ المعدل ليس للعام الحالي")
                s_date.Focus()
                Exit Sub
            End If
            ' The time is reset to now only after an edit date passes the year check.
            s_time.EditValue = Date.Now.TimeOfDay
        ElseIf hala.Text = "new" Then
            If Not Year(s_date.EditValue) = curnt_year Then
                msgbox_f0("التاريخ المعدل ليس للعام الحالي قم بإعادة الدخول بالسنة المالية المناسبة")
                s_date.Focus()
                Exit Sub
            End If
        End If
    End Sub
    Private Sub Button9_Click_2(sender As Object, e As EventArgs) Handles Button9.Click
        re_sl.reng.Text = "الشهر الحالي"
        ' Both dates are built as day/month/year strings and parsed by CDate under the current
        ' culture. In April this gives "01/04/" and "30/04/" followed by the year, the month's day
        ' count coming from DaysInMonth.
        re_sl.date_from.Text = CDate("01/" & Month(Date.Today).ToString.PadLeft(2, "0") & "/" & Year(Date.Today))
        re_sl.date_to.Text = CDate(Date.DaysInMonth(Date.Now.Year, Date.Now.Month) & "/" & Month(Date.Today).ToString.PadLeft(2, "0") & "/" & Year(Date.Today))
        re_sl.ac_code0.Text = ac_code0.Text
        re_sl.ac_name0.Text = ac_name0.Text
        re_sl.Show()
    End Sub

End Class
