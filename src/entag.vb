' Runs a production-order form that keeps two parallel sets of entry controls and grids, a plain
' set and an _ent-suffixed set. Load fills both store lists and applies stored flags to
' unit-column visibility and checkbox state. lok_b and unlok_b switch the same controls in
' opposite directions. Button1_Click checks the picked item and, depending on hala.Text, either
' appends a row to dg or adds a DataRow to the sub_entag1 table of DSet2, then clears the entry
' fields and closes kind_in. checkGrid and gerTotal are shared helpers that scan one grid column
' by index.
Imports Doogal
Imports DevExpress.Utils
Imports DevExpress.XtraReports.UserDesigner
Partial Class entag
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' These _ent column fields are declared WithEvents, but no handler in this file is tied to
    ''' them, and the code reaches cells by column-name strings instead.
    ''' </summary>
    Friend WithEvents s_ent As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents sf_k_code_ent As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents sf_k_name_ent As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents sf_k_unit_name_ent As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents sf_raseed_ent As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents sf_count_ent As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents added_ent As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents sf_cost_ent As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents sf_total_ent As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents serials_ent As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents shohna_ent As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents tot_ent As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents fs_code1_ent As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents oto_sf_ent As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents setu_ent As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents model_ent As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents edit_ent As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents wasf_ent As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents id_ky1_ent As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents sf_total_rel_ent As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents delll_ent As System.Windows.Forms.DataGridViewButtonColumn

    ''' <summary>
    ''' Image 0 shows the checked state and image 1 the unchecked one; entag_Load sets Checked,
    ''' which fires this handler.
    ''' </summary>
    Private Sub CheckButton1_CheckedChanged(sender As Object, e As EventArgs) Handles ChkB1.CheckedChanged
        If ChkB1.Checked Then
            ChkB1.ImageIndex = 0
        Else
            ChkB1.ImageIndex = 1
        End If
    End Sub
    ''' <summary>
    ''' Applies the same image rule as ChkB1 to the _ent checkbox.
    ''' </summary>
    Private Sub ChkB1_ent_CheckedChanged(sender As Object, e As EventArgs) Handles ChkB1_ent.CheckedChanged
        If ChkB1_ent.Checked Then ChkB1_ent.ImageIndex = 0 Else ChkB1_ent.ImageIndex = 1
    End Sub
    ''' <summary>
    ''' Disables the entry controls and enables Button6 and Button5; unlok_b is its exact inverse,
    ''' so a control added to one list must be added to the other.
    ''' </summary>
    Sub lok_b()

        fs_memo.Enabled = False


        fs_ref.Enabled = False

        Button1.Enabled = False
        Button1_ent.Enabled = False
        dg.Enabled = False
        dg_ent.Enabled = False
        stor_name.Enabled = False
        stor_name_ent.Enabled = False
        Button3.Enabled = False

        Button6.Enabled = True
        Button5.Enabled = True

    End Sub
    Sub unlok_b()
        fs_memo.Enabled = True

        fs_ref.Enabled = True

        Button1.Enabled = True
        Button1_ent.Enabled = True
        dg.Enabled = True
        dg_ent.Enabled = True
        stor_name.Enabled = True
        stor_name_ent.Enabled = True

        Button3.Enabled = True

        Button6.Enabled = False
        Button5.Enabled = False


    End Sub

    ''' <summary>
    ''' Close and Dispose run before error trapping, so their failures still raise.
    ''' </summary>
    Private Sub Button10_Click(sender As System.Object, e As System.EventArgs) Handles Button10.Click

        Close()
        Me.Dispose()

        ' Only the statements after this line are covered, so an error while closing kind_in is
        ' swallowed.
        On Error Resume Next

        kind_in.Close()


    End Sub

    Private Sub entag_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Split1.Panel2Collapsed = True
        ' The filter like '%%' matches every non-null stor_name, so both lists receive all stores.
        ComboBoxData(stor_name, "stors", "stor_name", "stor_name like'%%'", "stor_name")
        ComboBoxData(stor_name_ent, "stors", "stor_name", "stor_name like'%%'", "stor_name")

        stor_name.Text = My.Settings.default_stor
        stor_name_ent.Text = My.Settings.default_stor
        k_n_nom.Focus()

        ' From here on errors are ignored, so a missing logo path or a failed image load does not
        ' stop the flag handling below.
        On Error Resume Next

        Pic1.Image = Image.FromFile(DLookup2("logo", "prop"))

        ' u_v_f1 is compared as text; any value other than "True" or "False" leaves both unit
        ' columns as designed.
        If u_v_f1 = "True" Then
            dg.Columns("sf_k_unit_name").Visible = True
            dg_ent.Columns("sf_k_unit_name").Visible = True
        ElseIf u_v_f1 = "False" Then
            dg.Columns("sf_k_unit_name").Visible = False
            dg_ent.Columns("sf_k_unit_name").Visible = False
        End If

        ' Any v_chk8 value other than "True" unchecks both boxes.
        If v_chk8 = "True" Then
            ChkB1.Checked = True
            ChkB1_ent.Checked = True
        Else
            ChkB1.Checked = False
            ChkB1_ent.Checked = False
        End If

    End Sub
    ''' <summary>
    ''' Resets the single-item entry fields to their defaults (count 1, prices and balances 0) and
    ''' returns focus to the code box.
    ''' </summary>
    Sub cleartxt()
        k_n_nom.Text = ""
        k_n_nom0.Text = ""
        countt.Text = "1"
        sale_p.Text = "0"
        s_raseed.Text = "0"
        k_name0.Text = ""
        k_khasm0.Text = "0"
        k_khasm0_c.Text = "0"
        k_unit_name0.Text = ""
        k_n_nom.Focus()
    End Sub
    ''' <summary>
    ''' Same reset as cleartxt, applied to the _ent controls.
    ''' </summary>
    Sub cleartxt_ent()
        k_n_nom_ent.Text = ""
        k_n_nom0_ent.Text = ""
        countt_ent.Text = "1"
        sale_p_ent.Text = "0"
        s_raseed_ent.Text = "0"
        k_name0_ent.Text = ""
        k_khasm0_ent.Text = "0"
        k_khasm0_c_ent.Text = "0"
        k_unit_name0_ent.Text = ""
        k_n_nom_ent.Focus()
    End Sub

    ''' <summary>
    ''' Does what cleartxt does and also resets the order header: the date becomes today, the time
    ''' becomes now, and every total and payment box becomes 0.
    ''' </summary>
    Sub cleartxt2()
        k_n_nom.Text = ""
        k_n_nom0.Text = ""
        countt.Text = "1"
        sale_p.Text = "0"
        s_raseed.Text = "0"
        k_name0.Text = ""
        k_khasm0.Text = "0"
        k_khasm0_c.Text = "0"
        k_unit_name0.Text = ""
        s_date.EditValue = Date.Today
        s_time.EditValue = Date.Now
        fs_ref.Text = ""
        fs_total.Text = 0
        fs_khasm_p.Text = 0
        fs_tak.Text = 0
        fs_reph.Text = "0"
        cash.Text = 0
        net.Text = 0
        resale.Text = 0
        pcash.Text = 0
        back.Text = 0
        TotalAmount.Text = 0

        k_n_nom.Focus()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        ' k_n_nom0 is filled only when an item is chosen from the list, so a typed code that was
        ' never resolved leaves it empty.
        If k_n_nom0.Text.Length = 0 Then
            msgbox_f0("  يرجى اختيار الصنف من قائمةالأصناف عن طريق  الضغط من لوحة المفاتيح على سهم لأسفل أو علامة المنظار على الشاشة")
            k_n_nom.Focus()
            Exit Sub
        End If


        ' An order may hold only one item line, so any existing row clears the inputs and stops
        ' here; below this point dg is always empty.
        If dg.RowCount > 0 Then
            msgbox_f0("لا يمكن أن يحتوي أمر الإنتاج على أكثر من صنف")
            cleartxt()
            k_n_nom.Focus()
            Exit Sub
        End If

        Select Case hala.Text

            Case "new"
                Dim r As Integer
                Dim p As Integer
                ' On the empty grid checkGrid returns -1, and repet False forces -1 anyway, so the
                ' add path is taken.
                r = checkGrid(tot0.Text, dg, 11)
                p = checkGrid(k_unit_name0.Text, dg, 3)
                If repet = False Then
                    r = -1
                End If
                If r = -1 Then

                    With dg
                        .Rows.Add()
                        ' Numbering reads RowCount after Add, so the first row gets 1.
                        .Rows(.Rows.Count - 1).Cells("s").Value = dg.RowCount
                        .Rows(.Rows.Count - 1).Cells("sf_k_code").Value = k_n_nom0.Text
                        .Rows(.Rows.Count - 1).Cells("sf_k_name").Value = k_name0.Text
                        .Rows(.Rows.Count - 1).Cells("sf_k_unit_name").Value = k_unit_name0.Text
                        .Rows(.Rows.Count - 1).Cells("sf_raseed").Value = s_raseed.Text
                        .Rows(.Rows.Count - 1).Cells("sf_count").Value = Val(countt.Text)
                        ' Added is the entered count minus the current balance s_raseed.
                        .Rows(.Rows.Count - 1).Cells("Added").Value = Val(countt.Text) - Val(s_raseed.Text)
                        .Rows(.Rows.Count - 1).Cells("sf_cost").Value = sale_p.Text
                        ' For example, count 10, balance 4 and cost 2.5 give Added 6, sf_total
                        ' "15.00" and sf_total_rel "25.00"; the "#.00" format drops a leading
                        ' zero, so 0.5 becomes ".50".
                        .Rows(.Rows.Count - 1).Cells("sf_total").Value = ((Val(countt.Text) - Val(s_raseed.Text)) * Val(sale_p.Text)).ToString("#.00")
                        .Rows(.Rows.Count - 1).Cells("sf_total_rel").Value = (Val(countt.Text) * Val(sale_p.Text)).ToString("#.00")
                        .Rows(.Rows.Count - 1).Cells("serials").Value = ""
                        .Rows(.Rows.Count - 1).Cells("shohna").Value = ""
                        .Rows(.Rows.Count - 1).Cells("tot").Value = tot0.Text
                        .Rows(.Rows.Count - 1).Cells("fs_code1").Value = fs_code.Text
                        .Rows(.Rows.Count - 1).Cells("setu").Value = "new"
                        ' The lookup matches only the kind code equal to the entered code. Quotes
                        ' are doubled so the code stays inside the SQL
                        ' literal.
                        .Rows(.Rows.Count - 1).Cells("wasf").Value = NZ(DLookup("wasf", "kinds", "k_code = '" & k_n_nom0.Text.Replace("'", "''") & "'"))
                        .Rows(.Rows.Count - 1).Cells("model").Value = NZ(DLookup("model", "kinds", "k_code = '" & k_n_nom0.Text.Replace("'", "''") & "'"))
                    End With
                Else
                    ' Merges into the matching row: the entered count is added to sf_count, Added
                    ' is recomputed, and Added times sale_p is added to the existing sf_total.
                    ' CDbl throws on non-numeric text where Val would give 0.
                    Dim row As New DataGridViewRow
                    row = dg.Rows(r)
                    row.Cells("sf_count").Value = CDbl(countt.Text) + CDbl(row.Cells("sf_count").Value)
                    row.Cells("Added").Value = CDbl(countt.Text) - CDbl(row.Cells("sf_count").Value)
                    row.Cells("sf_total").Value = (Val(row.Cells("Added").Value) * sale_p.Text + CDbl(row.Cells("sf_total").Value)).ToString("#.00")
                End If
                ' Both paths finish the same way: clear the inputs, re-sum through
                ' re_sum_gard_ent, close the kind_in picker and drop the grid selection.
                Call cleartxt()
                re_sum_gard_ent()
                kind_in.Close()
                dg.ClearSelection()
            Case "edit"
                Dim i As Integer
                Dim p As Integer
                i = checkGrid(tot0.Text, dg, 11)
                p = checkGrid(k_unit_name0.Text, dg, 3)
                If repet = False Then
                    i = -1
                End If
                If i = -1 Then
                    Dim New_sub_sale As DataRow
                    ' In edit mode the line goes into the sub_entag1 table of the saved order rather
                    ' than being added to dg directly.
                    New_sub_sale = DSet2.Tables("sub_entag1").NewRow()
                    If dg.RowCount > 0 Then dg.Rows(dg.RowCount - 1).Cells("s").Value = dg.RowCount
                    New_sub_sale.Item("id_ky") = id_ky.Text
                    New_sub_sale.Item("sf_k_code") = k_n_nom0.Text
                    New_sub_sale.Item("sf_k_name") = k_name0.Text
                    New_sub_sale.Item("sf_k_unit_name") = k_unit_name0.Text
                    ' Numeric fields are stored as "#.00" strings; serials and shohna get 0 here,
                    ' while the new-order path puts empty strings in those cells.
                    New_sub_sale.Item("sf_raseed") = (Val(s_raseed.Text)).ToString("#.00")
                    New_sub_sale.Item("sf_count") = (Val(countt.Text)).ToString("#.00")
                    New_sub_sale.Item("added") = (Val(countt.Text) - Val(s_raseed.Text)).ToString("#.00")
                    New_sub_sale.Item("sf_cost") = (Val(sale_p.Text)).ToString("#.00")
                    New_sub_sale.Item("sf_total") = (((Val(countt.Text) - Val(s_raseed.Text)) * Val(sale_p.Text))).ToString("#.00")
                    New_sub_sale.Item("sf_total_rel") = ((Val(countt.Text) * Val(sale_p.Text))).ToString("#.00")
                    New_sub_sale.Item("serials") = 0
                    New_sub_sale.Item("shohna") = 0
                    New_sub_sale.Item("tot") = tot0.Text
                    New_sub_sale.Item("fs_code") = fs_code.Text
                    New_sub_sale.Item("wasf") = NZ(DLookup("wasf", "kinds", "k_code = '" & k_n_nom0.Text.Replace("'", "''") & "'"))
                    DSet2.Tables("sub_entag1").Rows.Add(New_sub_sale)
                    ' Rewrites column 0 of every dg row as 1, 2, 3, and so on, keeping the
                    ' numbering contiguous after the table changes.
                    For indx As Integer = 0 To dg.RowCount - 1
                        dg.Rows(indx).Cells(0).Value = indx + 1
                    Next
                Else
                    Dim row As New DataGridViewRow
                    row = dg.Rows(i)
                    ' Val is used for the counts here, so a non-numeric cell counts as 0 instead
                    ' of throwing.
                    row.Cells("sf_count").Value = Val(countt.Text) + Val(row.Cells("sf_count").Value)
                    row.Cells("Added").Value = CDbl(countt.Text) - CDbl(row.Cells("sf_count").Value)
                    row.Cells("sf_total").Value = (Val(row.Cells("Added").Value) * sale_p.Text + CDbl(row.Cells("sf_total").Value)).ToString("#.00")
                End If
                Call cleartxt()
                re_sum_gard_ent()
                kind_in.Close()
                dg.ClearSelection()

        End Select

    End Sub
    ''' <summary>
    ''' Returns the index of the first row whose cell in column c equals s, ignoring case (for
    ''' example, "abc" matches "ABC"), or -1 if there is none or the grid is empty. A cell holding
    ''' Nothing throws on ToString, and the Short index overflows past 32767 rows.
    ''' </summary>
    Shared Function checkGrid(s As String, dg As DataGridView, c As Short) As Integer
        Dim flag As Short = -1
        Dim indx As Short
        For indx = 0 To dg.RowCount - 1
            If (s.ToUpper = dg.Item(c, indx).Value.ToString.ToUpper) Then
                flag = indx
                Exit For
            End If
        Next
        Return flag
    End Function
    ''' <summary>
    ''' Sums column c with Val, which takes only the leading numeric part (for example, "12.5kg"
    ''' gives 12.5, and plain text gives 0). Each Double is added to a Decimal total, and an empty
    ''' grid returns 0.
    ''' </summary>
    Shared Function gerTotal(dg As DataGridView, c As Integer) As Decimal
        Dim Total As Decimal
        Dim indx As Short
        For indx = 0 To dg.RowCount - 1
            Total += Val(dg.Item(c, indx).Value)
        Next
        Return Total
    End Function

    ''' <summary>
    ''' Leaving the code box hands the typed code to leave_code.
    ''' </summary>
    Private Sub k_n_nom_Leave(sender As Object, e As EventArgs) Handles k_n_nom.Leave
        leave_code()
    End Sub
End Class
