' Handles the purchase-return form's summary dialog, a popup of item prices and stock, and a check
' on the entered date. Button8 copies the form's totals into an f_sumery dialog. On OK it copies
' the edited values back and recomputes fs_reph from the grid. Button13 fills the memo popup from
' single-value lookups keyed on the current item code and unit, then fill_rassed adds per-store
' balances through the shared Conn. The date check compares the entered year with either the
' record's stored year or curnt_year, depending on the mode held in hala.
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports System.Data.SqlClient

Partial Public Class f_re_purch
    Inherits System.Windows.Forms.Form

    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click


        ' The selector is the constant 1, which matches Case "1" after conversion, so this branch
        ' always runs.
        Select Case 1
            Case "1"
                Dim cf As New f_sumery
                ' Fills the dialog's box list with account names whose ac_kind equals a fixed
                ' value, so the current box name can then be selected in it.
                ComboBoxData_non(cf.box_name, "acounts", "ac_name", "ac_kind='صندوق'", "ac_name")
                cf.box_name.Text = box_name.Text

                cf.fs_total.Text = fs_total.Text
                cf.fs_khasm_p.Text = fs_khasm_p.Text
                cf.fs_khasm_c.Text = fs_khasm_c.Text
                cf.fs_safi_a.Text = fs_safi_a.Text
                cf.fs_safi.Text = fs_safi.Text
                cf.cash.Text = fs_madfo.Text
                cf.fs_baki.Text = fs_baki.Text

                cf.f.Text = "f_re_purch"
                cf.cash.Text = cash.Text
                cf.net.Text = net.Text
                cf.resale.Text = resale.Text
                cf.pcash.Text = pcash.Text
                cf.back.Text = back.Text
                cf.fs_madfo.Text = fs_madfo.Text
                cf.tax.Text = f_tax.Text

                cf.pcash.Focus()
                ' Values are copied back only on OK; any other result leaves this form's fields as
                ' they were.
                If cf.ShowDialog = Windows.Forms.DialogResult.OK Then
                    Me.TotalAmount.Text = cf.fs_safi_a.Text
                    Me.fs_total.Text = cf.fs_total.Text
                    Me.fs_khasm_p.Text = cf.fs_khasm_p.Text
                    ' Decimal formatting with "#.00" keeps two places, so 12.5 shows as 12.50, and
                    ' a zero shows as .00.
                    Me.fs_khasm_c.Text = CDec(cf.fs_khasm_c.Text).ToString("#.00")
                    Me.fs_safi.Text = cf.fs_safi.Text
                    Me.fs_safi_a.Text = cf.fs_safi_a.Text
                    Me.fs_madfo.Text = cf.fs_madfo.Text
                    Me.fs_baki.Text = CDec(cf.fs_baki.Text).ToString("#.00")
                    Me.cash.Text = cf.cash.Text
                    Me.net.Text = cf.net.Text
                    Me.resale.Text = cf.resale.Text
                    Me.pcash.Text = cf.pcash.Text
                    Me.back.Text = cf.back.Text
                    Me.box_name.Text = cf.box_name.Text
                    ' Sums column 14 of dg and subtracts the cash discount: a column total of 500
                    ' with a discount of 20 gives 480.00.
                    Me.fs_reph.Text = (Val(gerTotal(Me.dg, 14)) - Val(NZ(Me.fs_khasm_c.Text))).ToString("#.00")
                End If
                ' The dialog is disposed only after all its values have been read back.
                cf.Dispose()
        End Select

    End Sub
    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        MsgBox(Me.dg.Item(17, 0).Value)
        MsgBox(Me.dg.Item("setu", 0).Value)

    End Sub
    Private Sub Button9_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)
        reph_in.rep1.Text = Val(Me.fs_reph.Text)
        ' Adds the discount back onto fs_reph, so 480 and 20 put 500 in rep0 while rep1 keeps 480.
        reph_in.rep0.Text = CDbl(Me.fs_reph.Text) + CDbl(Me.fs_khasm_c.Text)
        reph_in.Show()

    End Sub

    Private Sub dg_CellFormatting(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellFormattingEventArgs) Handles dg.CellFormatting
        ' Runs on every cell formatting event and sets alternating row colours for the whole grid.
        With Me.dg
            .RowsDefaultCellStyle.BackColor = Color.Gainsboro
            .AlternatingRowsDefaultCellStyle.BackColor = Color.GhostWhite
        End With
    End Sub

    Private Sub Button13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button13.Click
        If Not String.IsNullOrEmpty(Me.k_n_nom0.Text) Then
            ' Item code and unit pass through SqlLiteral because the lookup criteria below are
            ' built by string concatenation.
            Dim kCode As String = SqlLiteral(Me.k_n_nom0.Text)
            Dim kUnit As String = SqlLiteral(Me.k_unit_name0.Text)
            Dim st3 As String = DLookup("Txte_image", "kinds", "k_code ='" & kCode & "'")
            memo.a2.Text = DLookup("k_unit_price1", "kind_in", "k_code='" & kCode & "' and k_unit_name='" & kUnit & "'")
            memo.a3.Text = DLookup("k_unit_price2", "kind_in", "k_code='" & kCode & "' and k_unit_name='" & kUnit & "'")
            memo.a4.Text = DLookup("k_unit_price3", "kind_in", "k_code='" & kCode & "' and k_unit_name='" & kUnit & "'")
            memo.a5.Text = NZ(DLast("oto", "sf_sale", "last_sale_for_cust", "sf_k_code='" & kCode & "' and sf_k_unit_name='" & kUnit & "'"))
            memo.a6.Text = NZ(DLookup("k_uint_puy", "kind_in", "k_code='" & kCode & "' and k_unit_name ='" & kUnit & "'"))
            memo.a7.Text = NZ(DLast("oto", "sf_cost", "sub_purch", "sf_k_code='" & kCode & "' and sf_k_unit_name='" & kUnit & "'"))
            ' The average from purch_av goes through NZ first and is then rounded to two decimals.
            memo.a8.Text = Math.Round(NZ(DLookup("av", "purch_av", "sf_k_code= '" & kCode & "' and sf_k_unit_name= '" & kUnit & "'")), 2)
            If Not String.IsNullOrEmpty(st3) Then
                ' The previous picture is disposed only after the new one is assigned, so Pic1
                ' never holds a disposed image.
                Dim oldImg As Image = memo.Pic1.Image
                memo.Pic1.Image = Image.FromFile(DLookup2("img_path", "prop") & "\" & st3)
                If oldImg IsNot Nothing Then oldImg.Dispose()
            End If
            ' Per-store balances are loaded into the popup's list before it is shown.
            fill_rassed()
            memo.Show()
        End If
    End Sub

    Private Shared Function SqlLiteral(ByVal value As String) As String
        ' Nothing becomes an empty string; each single quote is doubled, so a'b becomes a''b
        ' inside a quoted literal.
        If value Is Nothing Then Return String.Empty
        Return value.Replace("'", "''")
    End Function

    Sub fill_rassed()
        Try
            memo.List1.Items.Clear()
            ' Conn is shared, so it is closed first if another caller left it open; Open on an
            ' already open connection would throw.
            If Conn.State = ConnectionState.Open Then Conn.Close()
            Conn.Open()
            Dim SqlComm As SqlCommand
            Dim Str1 As String = String.Empty
            Str1 = "SELECT stor_name,raseed,k_nosale from f_in_2 where k_code=@k_code and k_unit_name=@k_unit_name"

            SqlComm = New SqlCommand(Str1, Conn)
            ' Here the values go in as parameters rather than through SqlLiteral.
            SqlComm.Parameters.AddWithValue("@k_code", Me.k_n_nom0.Text)
            SqlComm.Parameters.AddWithValue("@k_unit_name", Me.k_unit_name0.Text)
            Dim DataAdapter As New SqlDataAdapter(SqlComm)
            Dim dataSet As New DataSet
            DataAdapter.Fill(dataSet, "Table")
            Dim i As Int32 = 0
            For i = 0 To dataSet.Tables(0).Rows.Count - 1
                Dim lst(2) As String
                lst(0) = dataSet.Tables(0).Rows(i).Item("stor_name").ToString
                lst(1) = dataSet.Tables(0).Rows(i).Item("raseed").ToString
                ' When k_nosale converts to True, the balance column is replaced by a fixed label.
                If dataSet.Tables(0).Rows(i).Item("k_nosale").ToString Then lst(1) = "صنف خدمي"
                Dim item As ListViewItem = New ListViewItem(lst)
                memo.List1.Items.Add(item)
            Next
            ' Conn is closed on both the normal path and the error path.
            Conn.Close()
        Catch ex As Exception
            MsgBox(ex.ToString)
            Conn.Close()
        End Try
    End Sub

    Private Sub s_date_Leave(sender As Object, e As EventArgs) Handles s_date.Leave
        Select Case Me.hala.Text
            Case "edit"
                ' In edit mode the date must stay in the year stored with the record in yr; a
                ' mismatch returns focus to the date.
                If Year(CDate(Me.s_date.EditValue)) <> DLookup("yr", "f_re_purch", "id_ky ='" & SqlLiteral(Me.id_ky.Text) & "'").ToString Then
                    msgbox_f0("التاريخ المعدل ليس للعام الحالي")
                    Me.s_date.Focus()
                    Exit Sub
                End If
                ' The time is refreshed to now only in edit mode, and only when the year passes.
                s_time.EditValue = Date.Now.TimeOfDay
            Case "new"
                ' A new record must fall in curnt_year, or focus returns to the date.
                If Year(CDate(Me.s_date.EditValue)) <> curnt_year Then
                    msgbox_f0("التاريخ المعدل ليس للعام الحالي قم بإعادة الدخول بالسنة المالية المناسبة")
                    Me.s_date.Focus()
                    Exit Sub
                End If
        End Select

    End Sub
End Class
