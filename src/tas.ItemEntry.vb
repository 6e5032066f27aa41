' Adds item lines to the grid dg from a code or barcode typed into k_n_nom. On leaving that field,
' leave_code fills the fields k_n_nom0, k_name0, k_unit_name0, tot0, s_raseed and sale_p from
' database lookups. Button1 then either appends a line or, when repet allows it and a line with
' the same tot key already exists, adds the quantity to that line, and then recomputes the totals.
' hala chooses between "new" mode, which writes grid cells directly, and "edit" mode, which adds a
' DataRow to the sub_tas table of DSet2. When ChkB1 is checked, a barcode that resolves adds its
' line at once.
Partial Public Class tas
    Inherits System.Windows.Forms.Form

    Friend WithEvents k_n_nom As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ChkB1 As DevExpress.XtraEditors.CheckButton
    Friend WithEvents countt As DevExpress.XtraEditors.TextEdit
    Friend WithEvents sale_p As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents fs_code As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TotalAmount As DevExpress.XtraEditors.TextEdit
    Friend WithEvents stor_name As System.Windows.Forms.ComboBox
    Friend WithEvents s_raseed As DevExpress.XtraEditors.TextEdit
    Friend WithEvents unit_count As DevExpress.XtraEditors.TextEdit
    Friend WithEvents k_name0 As System.Windows.Forms.TextBox
    Friend WithEvents hala As System.Windows.Forms.TextBox

    ''' <summary>
    ''' k_n_nom0 must already hold a resolved item code, filled by leave_code or the item list;
    ''' otherwise a message is shown, focus returns to the entry field and nothing is added.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If k_n_nom0.Text.Length = 0 Then
            Call msgbox_f0("  يرجى اختيار الصنف من قائمةالأصناف عن طريق  الضغط من لوحة المفاتيح على سهم لأسفل أو علامة المنظار على الشاشة")
            k_n_nom.Focus()
            Exit Sub
        End If
        Dim c, oto, unitRow, His_ToT As Integer
        ' repet is saved here and written back at the end of the handler, so the handler leaves it
        ' as it found it.
        Dim repet0 As Boolean = repet
        Select Case hala.Text
            Case "new"
                ' c is the first row whose column 10 matches the tot key, ignoring case, or -1 if
                ' none does; for example, tot0 "105-box" matches a row holding "105-BOX".
                c = checkGrid(tot0.Text, dg, 10)
                unitRow = checkGrid(k_unit_name0.Text, dg, 3)
                ' With repet False, merging is off, so each click appends a new line even for an
                ' item already in the grid.
                If repet = False Then
                    c = -1
                End If
                If c = -1 Then
                    With dg
                        .Rows.Add()
                        ' The serial is the row count after the add, so the first line gets 1.
                        .Rows(.Rows.Count - 1).Cells("s").Value = dg.RowCount
                        .Rows(.Rows.Count - 1).Cells("sf_k_code").Value = k_n_nom0.Text
                        .Rows(.Rows.Count - 1).Cells("sf_k_name").Value = k_name0.Text
                        .Rows(.Rows.Count - 1).Cells("sf_k_unit_name").Value = k_unit_name0.Text
                        .Rows(.Rows.Count - 1).Cells("sf_raseed").Value = s_raseed.Text
                        .Rows(.Rows.Count - 1).Cells("sf_count").Value = countt.Text
                        .Rows(.Rows.Count - 1).Cells("sf_cost").Value = sale_p.Text
                        ' With count 3 and price 2.5 the total is "7.50"; the "#.00" format prints
                        ' no leading zero, so 0.5 becomes ".50".
                        .Rows(.Rows.Count - 1).Cells("sf_total").Value = (Val(countt.Text) * Val(sale_p.Text)).ToString("#.00")
                        .Rows(.Rows.Count - 1).Cells("serials").Value = ""
                        .Rows(.Rows.Count - 1).Cells("shohna").Value = ""
                        .Rows(.Rows.Count - 1).Cells("tot").Value = tot0.Text
                        .Rows(.Rows.Count - 1).Cells("fs_code1").Value = fs_code.Text
                        .Rows(.Rows.Count - 1).Cells("setu").Value = "new"
                        ' Description and model are looked up by an exact match on the item code.
                        .Rows(.Rows.Count - 1).Cells("wasf").Value = NZ(DLookup("wasf", "kinds", "k_code = '" & SqlText(k_n_nom0.Text) & "'"))
                        .Rows(.Rows.Count - 1).Cells("model").Value = NZ(DLookup("model", "kinds", "k_code = '" & SqlText(k_n_nom0.Text) & "'"))
                    End With
                Else
                    Dim db1 As New DataGridViewRow
                    db1 = dg.Rows(c)
                    ' A merge adds the new quantity to the line and adds quantity times the
                    ' line's cost to its total.
                    db1.Cells("sf_count").Value = Val(countt.Text) + Val(db1.Cells("sf_count").Value)
                    ' Merging uses the cost already stored on the line, not sale_p: with count 2,
                    ' cost 4 and total 8.00, adding 3 gives count 5 and total 8 + 12 = "20.00".
                    db1.Cells("sf_total").Value = ((Val(countt.Text) * Val(db1.Cells("sf_cost").Value)) + Val(db1.Cells("sf_total").Value)).ToString("#.00")
                End If
                cleartxt()
                ' gerTotal works on column indexes, so 7 for the money total and 5 for the
                ' quantity depend on the grid's column order; the sums come only from dg, not from
                ' the entry fields just cleared.
                fs_total.Text = (Val(gerTotal(dg, 7))).ToString("#.00")
                TotalAmount.Text = (Val(gerTotal(dg, 7))).ToString("#.00")
                unit_count.Text = Val(gerTotal(dg, 5))
                kind_in.Close()
                dg.ClearSelection()
                ' After an append, c is still -1, so it is pointed at the new last row before
                ' kind_prop reads that row.
                If c = -1 Then c = dg.RowCount - 1
                ' v_chk2 is compared as text, so only the exact string "True" opens the properties
                ' dialog.
                If v_chk2 = "True" Then
                    kind_prop.Lbl1.Text = dg.Rows(c).Cells("sf_k_name").Value
                    kind_prop.serials.Text = dg.Rows(c).Cells("serials").Value
                    kind_prop.shohna.Text = dg.Rows(c).Cells("shohna").Value
                    kind_prop.wasf.Text = dg.Rows(c).Cells("wasf").Value
                    kind_prop.frm.Text = "new"
                    kind_prop.f.Text = "tas"
                    kind_prop.ShowDialog()
                End If
            Case "edit"
                c = checkGrid(tot0.Text, dg, 10)
                unitRow = checkGrid(k_unit_name0.Text, dg, 3)
                If repet = False Then
                    c = -1
                End If
                If c = -1 Then
                    ' In edit mode the line is added as a DataRow of sub_tas instead of as grid
                    ' cells; money fields are stored as two-decimal strings, and serials and
                    ' shohna start at 0.
                    Dim dr As DataRow = DSet2.Tables("sub_tas").NewRow
                    dg.Rows(dg.RowCount - 1).Cells("s").Value = dg.RowCount
                    dr("id_ky") = id_ky.Text
                    dr("sf_k_code") = k_n_nom0.Text
                    dr("sf_k_name") = k_name0.Text
                    dr("sf_k_unit_name") = k_unit_name0.Text
                    dr("sf_raseed") = Val(s_raseed.Text).ToString("#.00")
                    dr("sf_count") = Val(countt.Text).ToString("#.00")
                    dr("sf_cost") = Val(sale_p.Text).ToString("#.00")
                    dr("sf_total") = Val(Val(countt.Text) * Val(sale_p.Text)).ToString("#.00")
                    dr("serials") = 0
                    dr("shohna") = 0
                    dr("tot") = tot0.Text
                    dr("fs_code") = fs_code.Text
                    dr("wasf") = NZ(DLookup("wasf", "kinds", "k_code = '" & SqlText(k_n_nom0.Text) & "'"))
                    DSet2.Tables("sub_tas").Rows.Add(dr)
                    ' Column 0 of every row is renumbered 1, 2, 3 and so on after the add, so the
                    ' numbering stays consecutive.
                    For dg_ As Integer = 0 To dg.RowCount - 1
                        dg.Rows(dg_).Cells(0).Value = dg_ + 1
                    Next
                Else
                    Dim db1 As New DataGridViewRow
                    db1 = dg.Rows(c)
                    db1.Cells("sf_count").Value = Val(countt.Text) + Val(db1.Cells("sf_count").Value)
                    ' Same arithmetic as the merge in new mode, but the total is stored as a
                    ' number without the "#.00" format.
                    db1.Cells("sf_total").Value = (Val(Val(countt.Text) * Val(db1.Cells("sf_cost").Value)) + Val(db1.Cells("sf_total").Value))
                End If
                cleartxt()
                ' In edit mode the totals are written unformatted, for example 20 rather than
                ' "20.00".
                fs_total.Text = Val(gerTotal(dg, 7))
                TotalAmount.Text = Val(gerTotal(dg, 7))
                unit_count.Text = Val(gerTotal(dg, 5))
                kind_in.Close()
                dg.ClearSelection()
                If c = -1 Then c = dg.RowCount - 1
                If v_chk2 = "True" Then
                    kind_prop.Lbl1.Text = dg.Rows(c).Cells("sf_k_name").Value
                    kind_prop.serials.Text = dg.Rows(c).Cells("serials").Value
                    kind_prop.shohna.Text = dg.Rows(c).Cells("shohna").Value
                    kind_prop.wasf.Text = dg.Rows(c).Cells("wasf").Value
                    kind_prop.frm.Text = "new"
                    kind_prop.f.Text = "tas"
                    kind_prop.ShowDialog()
                End If
        End Select
        repet = repet0
    End Sub

    ''' <summary>
    ''' Doubles each single quote so the value can sit inside a quoted SQL literal, so a'b becomes
    ''' a''b; Nothing gives an empty string. Every lookup in this class passes user text through it.
    ''' </summary>
    Private Shared Function SqlText(ByVal value As String) As String
        If value Is Nothing Then Return ""
        Return value.Replace("'", "''")
    End Function

    ''' <summary>
    ''' Linear scan of column c comparing upper-cased text, so it returns the first matching row
    ''' index or -1. Every cell in that column must hold a value, because ToString is called on it.
    ''' </summary>
    Public Shared Function checkGrid(ByVal s As String, ByVal dg As DataGridView, ByVal c As Short) As Integer
        Dim i, rowNumber As Short
        rowNumber = -1  ' in case the value does not exist
        For i = 0 To dg.RowCount - 1
            If s.ToUpper = dg.Item(c, i).Value.ToString.ToUpper Then
                rowNumber = i
                Exit For
            End If
        Next i
        Return rowNumber
    End Function

    ''' <summary>
    ''' Adds Val of each cell in column c; Val reads only the leading number, so "7.50" counts as
    ''' 7.5 and text that is not numeric counts as 0.
    ''' </summary>
    Public Shared Function gerTotal(ByVal dg As DataGridView, ByVal c As Integer) As Decimal
        Dim totTotols As Decimal
        For i As Int16 = 0 To dg.RowCount - 1
            totTotols += Val(dg.Item(c, i).Value)
        Next
        Return totTotols
    End Function

    Private Sub k_n_nom_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles k_n_nom.Leave
        leave_code()
    End Sub

    ''' <summary>
    ''' Numeric text of 8 or more characters is treated as a barcode; for example, "12345678" is
    ''' looked up, while "12345" with no resolved code, or text that is not numeric, just keeps
    ''' focus in the field.
    ''' </summary>
    Sub leave_code()
        kind_in.Close()
        If Not IsNumeric(k_n_nom.Text) And k_n_nom0.Text.Length = 0 And k_n_nom.Text.Length <> 0 Then
            k_n_nom.Focus()

        ElseIf IsNumeric(k_n_nom.Text) = True And k_n_nom0.Text.Length = 0 And k_n_nom.Text.Length < 8 Then
            k_n_nom.Focus()
        ElseIf IsNumeric(k_n_nom.Text) = True And k_n_nom.Text.Length >= 8 Then

            ' The barcode match uses LIKE with wildcards on both sides, so the typed digits may
            ' appear anywhere in k_unit_barcode; a result of "0" is treated as not found.
            If CStr(NZ(DLookup("k_code", "f_in", "k_unit_barcode like '%" & SqlText(k_n_nom.Text) & "%'"))) <> "0" Then
                ' Stock is filled only when f_in_2 has a row for this barcode and store; otherwise
                ' s_raseed keeps its previous value.
                If Not IsDBNull(DLookup("raseed", "f_in_2", "k_unit_barcode like '%" & SqlText(k_n_nom.Text) & "%' and stor_name='" & SqlText(stor_name.Text) & "'")) Then
                    If DLookup("k_nosale", "f_in", "k_unit_barcode like '%" & SqlText(k_n_nom.Text) & "%' ") = True Then
                        s_raseed.Text = 0
                    Else
                        ' With u_fasl "True", stock is read only for curnt_year; otherwise it is
                        ' summed over all matching rows for the barcode and store.
                        If u_fasl = "True" Then
                            s_raseed.Text = NZ(DLookup("raseed", "f_in_2", "k_unit_barcode like '%" & SqlText(k_n_nom.Text) & "%' and stor_name='" & SqlText(stor_name.Text) & "'and yr ='" & curnt_year & "'"))
                        Else
                            s_raseed.Text = NZ(Dsum("raseed", "f_in_2", "k_unit_barcode like '%" & SqlText(k_n_nom.Text) & "%' and stor_name='" & SqlText(stor_name.Text) & "'"))

                        End If
                    End If
                End If
                k_n_nom0.Text = DLookup("k_code", "f_in", "k_unit_barcode like '%" & SqlText(k_n_nom.Text) & "%'")
                k_name0.Text = DLookup("k_name", "f_in", "k_unit_barcode like '%" & SqlText(k_n_nom.Text) & "%'")
                k_unit_name0.Text = DLookup("k_unit_name", "f_in", "k_unit_barcode like '%" & SqlText(k_n_nom.Text) & "%'")
                ' The g_cost setting in prop picks the price source: 1 is the unit purchase price
                ' in f_in, 2 is a DLast over sf_cost in sub_purch, and 3 is the average from
                ' purch_av rounded to 2 places. Any other value leaves sale_p unchanged.
                Select Case DLookup2("g_cost", "prop")
                    Case "1"
                        sale_p.Text = NZ(DLookup("k_uint_puy", "f_in", "k_code='" & SqlText(k_n_nom0.Text) & "' and k_unit_name ='" & SqlText(k_unit_name0.Text) & "'"))
                    Case "2"
                        sale_p.Text = NZ(DLast("oto", "sf_cost", "sub_purch", "sf_k_code='" & SqlText(k_n_nom0.Text) & "' and sf_k_unit_name='" & SqlText(k_unit_name0.Text) & "'"))
                    Case "3"
                        sale_p.Text = Math.Round(NZ(DLookup("av", "purch_av", "sf_k_code= '" & SqlText(k_n_nom0.Text) & "' and sf_k_unit_name= '" & SqlText(k_unit_name0.Text) & "'")), 2)
                End Select
                ' The key joins code and unit, so code 105 with unit box gives "105-box", which
                ' Button1 searches for in grid column 10.
                tot0.Text = k_n_nom0.Text + "-" + k_unit_name0.Text
                k_n_nom.Text = k_name0.Text
                ' With ChkB1 checked, a resolved barcode adds its line at once through Button1's
                ' handler.
                If ChkB1.Checked = True Then
                    Button1.PerformClick()
                End If
            ElseIf NZ(DLookup("k_code", "f_in", "k_unit_barcode like '%" & SqlText(k_n_nom.Text) & "%'")) = 0 Then
                Call msgbox_30("صنف غير مسجل .. هل تريد تكويد صنف جديد ؟")
                If msgbox_3.DialogResult = DialogResult.Yes Then
                    ' kind_in is placed with its right edge aligned to the field's right edge, and
                    ' its top three field heights plus 5 pixels below the field's top.
                    kind_in.Left = k_n_nom.Left + k_n_nom.Width - kind_in.Width
                    kind_in.Top = k_n_nom.Top + (3 * k_n_nom.Height) + 5
                    kind_in.s1.Text = k_n_nom.Text
                    kind_in.stor_name0.Text = stor_name.Text
                    kind_in.f.Text = "tas"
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
    ''' Shows kind_in at the same position used elsewhere: right-aligned with k_n_nom and three
    ''' field heights plus 5 pixels below its top.
    ''' </summary>
    Private Sub SimpleButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        kind_in.Show()
        kind_in.Left = k_n_nom.Left + k_n_nom.Width - kind_in.Width
        kind_in.Top = k_n_nom.Top + (3 * k_n_nom.Height) + 5
    End Sub

    Private Sub k_n_nom_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles k_n_nom.KeyUp

        ' Typing only refreshes the item list while a kind_in form is already open; it never opens
        ' the list.
        If System.Windows.Forms.Application.OpenForms.OfType(Of kind_in)().Any Then
            If k_n_nom.Text.Length > 0 Then
                kind_in.Left = k_n_nom.Left + k_n_nom.Width - kind_in.Width
                kind_in.Top = k_n_nom.Top + (3 * k_n_nom.Height) + 5
                kind_in.s1.Text = k_n_nom.Text
                kind_in.stor_name0.Text = stor_name.Text
                kind_in.f.Text = "tas"
                kind_in.fill_all_kinds()
                kind_in.Show()
                k_n_nom.Focus()
            End If
        End If
    End Sub

    Private Sub k_n_nom_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles k_n_nom.KeyPress
        ' Enter on an empty field keeps focus there; any other key, or Enter with text, does
        ' nothing in this handler.
        If e.KeyChar = ChrW(13) Then
            If k_n_nom.Text.Length = 0 Then
                k_n_nom.Focus()
                Return
            Else
            End If
        Else


        End If

    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        acount_in.frms.Text = "tas"
        ' ShowDialog blocks, so s1.Focus runs only after acount_in has closed.
        acount_in.ShowDialog()
        acount_in.s1.Focus()
    End Sub

End Class
