' Builds a list of item lines, each with quantity, cost and total, in a Windows Forms grid. The
' user types an item code or barcode into k_n_nom, and leave_code resolves it into the hidden
' k_n_nom0, k_name0, k_unit_name0, s_raseed, sale_p and tot0 boxes. Button1 then appends a line or
' merges it into an existing one. In "new" mode lines go straight into dg, and in "edit" mode they
' are added as rows of the sub_stor_trans table in DSet2. checkGrid finds a line by its code-unit
' key, and gerTotal sums grid columns to refresh the totals, while kind_in serves item search and
' kind_prop collects line details.
Imports DevExpress.XtraEditors
Imports System.Data.SqlClient
Imports System.Object
Imports System.Convert
Imports System.Math
Partial Public Class stor_trans
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Holds the sub_stor_trans table that edit mode adds rows to; that table must already be in
    ''' this set before Button1 runs in edit mode, or Tables("sub_stor_trans") yields Nothing and
    ''' NewRow fails.
    ''' </summary>
    Dim DSet2 As New DataSet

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
    Friend WithEvents tot0 As System.Windows.Forms.TextBox
    Friend WithEvents dg As System.Windows.Forms.DataGridView
    Friend WithEvents oto As System.Windows.Forms.TextBox
    Friend WithEvents fs_total As System.Windows.Forms.TextBox
    Friend WithEvents k_n_nom0 As System.Windows.Forms.TextBox
    Friend WithEvents k_unit_name0 As System.Windows.Forms.TextBox
    Friend WithEvents id_ky As System.Windows.Forms.TextBox
    Friend WithEvents s As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents sf_k_code As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents sf_k_name As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents sf_k_unit_name As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents sf_raseed As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents sf_count As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents sf_cost As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents sf_total As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents serials As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents shohna As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents tot As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents fs_code1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents setu As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents model As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents edit As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents wasf As System.Windows.Forms.DataGridViewTextBoxColumn

    ''' <summary>
    ''' Adds the resolved item as a new line, or merges it into an existing line with the same
    ''' code-unit key when GlobalVariables.repet is True. It requires k_n_nom0 to be filled by
    ''' leave_code first, and any hala value other than "new" or "edit" does nothing after that
    ''' check.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button1.Click
        If k_n_nom0.Text.Length = 0 Then
            msgbox_f0("  يرجى اختيار الصنف من قائمةالأصناف عن طريق  الضغط من لوحة المفاتيح على سهم لأسفل أو علامة المنظار على الشاشة")
            k_n_nom.Focus()
            Exit Sub
        End If
        Select Case hala.Text
            Case "new"
                Dim i As Integer, u As Integer
                Dim newRow As System.Windows.Forms.DataGridViewRow
                ' Column index 10 is compared with tot0, so that column must hold the code-unit
                ' key built in leave_code; the match ignores case.
                i = checkGrid(tot0.Text, dg, 10)
                u = checkGrid(k_unit_name0.Text, dg, 3)
                ' With repeats turned off, every entry becomes its own line even when its key
                ' already exists in the grid.
                If GlobalVariables.repet = False Then i = -1
                If i = -1 Then
                    With dg
                        .Rows.Add()
                        .Rows(.Rows.Count - 1).Cells("s").Value = dg.RowCount
                        .Rows(.Rows.Count - 1).Cells("sf_k_code").Value = k_n_nom0.Text
                        .Rows(.Rows.Count - 1).Cells("sf_k_name").Value = k_name0.Text
                        .Rows(.Rows.Count - 1).Cells("sf_k_unit_name").Value = k_unit_name0.Text
                        .Rows(.Rows.Count - 1).Cells("sf_raseed").Value = s_raseed.Text
                        .Rows(.Rows.Count - 1).Cells("sf_count").Value = countt.Text

                        .Rows(.Rows.Count - 1).Cells("sf_cost").Value = sale_p.Text
                        ' The line total is quantity times cost to two decimals, e.g. 3 at 12.5
                        ' gives 37.50; Val reads empty or non-numeric text as 0.
                        .Rows(.Rows.Count - 1).Cells("sf_total").Value = (Val(countt.Text) * Val(sale_p.Text)).ToString("#.00")
                        .Rows(.Rows.Count - 1).Cells("serials").Value = ""
                        .Rows(.Rows.Count - 1).Cells("shohna").Value = ""
                        .Rows(.Rows.Count - 1).Cells("tot").Value = tot0.Text
                        .Rows(.Rows.Count - 1).Cells("fs_code1").Value = fs_code.Text
                        .Rows(.Rows.Count - 1).Cells("setu").Value = "new"

                        ' Description and model are looked up by an exact match on the item code.
                        .Rows(.Rows.Count - 1).Cells("wasf").Value = NZ(DLookup("wasf", "kinds", "k_code = '" & k_n_nom0.Text.Replace("'", "''") & "'"))
                        .Rows(.Rows.Count - 1).Cells("model").Value = NZ(DLookup("model", "kinds", "k_code = '" & k_n_nom0.Text.Replace("'", "''") & "'"))
                    End With
                Else
                    'زيادة عدد الأصناف
                    newRow = New DataGridViewRow
                    ' dg.Rows(i) returns the grid's own row object, so the cell changes below
                    ' update the existing line in place.
                    newRow = dg.Rows(i)
                    ' The merged total adds the new quantity at the line's cost. For example, 2 at
                    ' 10 (20) plus 3 gives a count of 5 and a total of 50.
                    newRow.Cells("sf_count").Value = Val(countt.Text) + Val(newRow.Cells("sf_count").Value)
                    newRow.Cells("sf_total").Value = (Val(countt.Text) * Val(newRow.Cells("sf_cost").Value) + Val(newRow.Cells("sf_total").Value)).ToString("#.00")

                End If
                cleartxt()
                ' Totals are recomputed over all rows, column 7 for money and column 5 for
                ' quantity, so appended and merged lines are each counted once; a zero sum formats
                ' as ".00" under the "#.00" pattern.
                fs_total.Text = Val(gerTotal(dg, 7)).ToString("#.00")
                TotalAmount.Text = Val(gerTotal(dg, 7)).ToString("#.00")
                unit_count.Text = Val(gerTotal(dg, 5))
                kind_in.Close()
                dg.ClearSelection()
                ' After an append the new line is the last row, and after a merge i already points
                ' at the merged line, so kind_prop shows the line just touched.
                If i = -1 Then i = dg.RowCount - 1
                ' v_chk2 is compared as the text "True", so the details dialog opens modally only
                ' when that setting holds exactly that string.
                If GlobalVariables.v_chk2 = "True" Then
                    kind_prop.Lbl1.Text = dg.Rows(i).Cells("sf_k_name").Value
                    kind_prop.serials.Text = dg.Rows(i).Cells("serials").Value
                    kind_prop.shohna.Text = dg.Rows(i).Cells("shohna").Value
                    kind_prop.wasf.Text = dg.Rows(i).Cells("wasf").Value
                    kind_prop.frm.Text = "new"
                    kind_prop.f.Text = "stor_trans"
                    kind_prop.ShowDialog()
                End If
            Case "edit"
                Dim i As Integer, u As Integer
                Dim t As DataRow

                i = checkGrid(tot0.Text, dg, 10)
                u = checkGrid(k_unit_name0.Text, dg, 3)
                If GlobalVariables.repet = False Then i = -1
                If i = -1 Then
                    ' Edit mode adds a DataRow to sub_stor_trans instead of a grid row, copying
                    ' id_ky into it.
                    t = DSet2.Tables("sub_stor_trans").NewRow()
                    ' This numbers the current last grid row before the data row is added; the
                    ' loop after Rows.Add renumbers every row anyway.
                    dg.Rows(dg.RowCount - 1).Cells("s").Value = dg.RowCount
                    t.Item("id_ky") = id_ky.Text
                    t.Item("sf_k_code") = k_n_nom0.Text
                    t.Item("sf_k_name") = k_name0.Text
                    t.Item("sf_k_unit_name") = k_unit_name0.Text
                    ' Numeric fields are stored as two-decimal strings, e.g. a count of 4 becomes
                    ' "4.00".
                    t.Item("sf_raseed") = Val(s_raseed.Text).ToString("#.00")
                    t.Item("sf_count") = Val(countt.Text).ToString("#.00")
                    t.Item("sf_cost") = Val(sale_p.Text).ToString("#.00")
                    t.Item("sf_total") = Val(Val(countt.Text) * Val(sale_p.Text)).ToString("#.00")
                    ' serials and shohna start as 0 here, unlike the empty strings used in new
                    ' mode.
                    t.Item("serials") = 0
                    t.Item("shohna") = 0
                    t.Item("tot") = tot0.Text
                    t.Item("fs_code") = fs_code.Text

                    t.Item("wasf") = NZ(DLookup("wasf", "kinds", "k_code = '" & k_n_nom0.Text.Replace("'", "''") & "'"))
                    DSet2.Tables("sub_stor_trans").Rows.Add(t)
                    Dim jk As Integer
                    ' Renumbers column 0 from 1 upward so the sequence stays continuous once the
                    ' new row appears.
                    For jk = 0 To dg.RowCount - 1
                        dg.Rows(jk).Cells(0).Value = jk + 1
                    Next


                Else
                    Dim newRow As New DataGridViewRow
                    newRow = dg.Rows(i)

                    ' Same merge as in new mode, except the total is left as a plain number
                    ' without "#.00" formatting.
                    newRow.Cells("sf_count").Value = Val(countt.Text) + Val(newRow.Cells("sf_count").Value)
                    newRow.Cells("sf_total").Value = Val(Val(countt.Text) * Val(newRow.Cells("sf_cost").Value)) + Val(newRow.Cells("sf_total").Value)


                End If
                cleartxt()

                ' In edit mode the totals are shown unformatted, e.g. 70 rather than 70.00.
                fs_total.Text = Val(gerTotal(dg, 7))
                TotalAmount.Text = Val(gerTotal(dg, 7))
                unit_count.Text = Val(gerTotal(dg, 5))
                kind_in.Close()
                dg.ClearSelection()
                If i = -1 Then i = dg.RowCount - 1
                If GlobalVariables.v_chk2 = "True" Then
                    kind_prop.Lbl1.Text = dg.Rows(i).Cells("sf_k_name").Value
                    kind_prop.serials.Text = dg.Rows(i).Cells("serials").Value
                    kind_prop.shohna.Text = dg.Rows(i).Cells("shohna").Value
                    kind_prop.wasf.Text = dg.Rows(i).Cells("wasf").Value
                    kind_prop.frm.Text = "new"
                    kind_prop.f.Text = "stor_trans"
                    kind_prop.ShowDialog()
                End If
        End Select

    End Sub
    ''' <summary>
    ''' Returns the index of the first row whose cell in column c equals s ignoring case, or -1 when
    ''' none does. Every scanned cell must hold a value, since ToString is called on it, and the
    ''' Int16 counter limits the scan to 32767 rows.
    ''' </summary>
    Shared Function checkGrid(ByVal s As String, ByVal dg As System.Windows.Forms.DataGridView, ByVal c As Int16) As Integer
        Dim i As Int16, k As Int16 = -1
        For i = 0 To dg.RowCount - 1

            If s.ToUpper = dg.Item(c, i).Value.ToString.ToUpper Then
                k = i
                Exit For
            End If
        Next
        Return k
    End Function
    ''' <summary>
    ''' Sums column c over all rows with Val, so a cell holding "20.00" adds 20 and text that does
    ''' not start with a number adds 0; e.g. totals of 20.00 and 50.00 give 70.
    ''' </summary>
    Shared Function gerTotal(dg As DataGridView, c As Integer) As Decimal
        Dim total As Decimal
        Dim i As Int16
        For i = 0 To dg.RowCount - 1
            total = total + Val(dg.Item(c, i).Value)
        Next
        Return total
    End Function

    Private Sub k_n_nom_Leave(sender As Object, e As EventArgs) Handles k_n_nom.Leave
        leave_code()
    End Sub
    ''' <summary>
    ''' Resolves the text in k_n_nom into item code, name, unit, balance and cost. While no code is
    ''' resolved, non-numeric text and numbers under 8 digits keep focus in the box; numeric text of
    ''' 8 or more digits is looked up as a barcode.
    ''' </summary>
    Sub leave_code()
        kind_in.Close()
        ' Free text that was not picked from the search popup leaves k_n_nom0 empty, so focus
        ' stays in the box.
        If IsNumeric(k_n_nom.Text) = False And k_n_nom0.Text.Length = 0 And k_n_nom.Text.Length <> 0 Then
            k_n_nom.Focus()
            Exit Sub
        End If
        ' A numeric entry shorter than 8 is not treated as a barcode.
        If IsNumeric(k_n_nom.Text) And k_n_nom0.Text.Length = 0 And k_n_nom.Text.Length < 8 Then
            k_n_nom.Focus()
            Exit Sub
        End If
        ' The barcode is matched by substring through LIKE '%...%', so any stored barcode
        ' containing the typed digits counts as a match.
        If IsNumeric(k_n_nom.Text) And k_n_nom.Text.Length >= 8 Then
            ' A result of "0" from NZ is treated as no item found.
            If CStr(NZ(DLookup("k_code", "f_in", "k_unit_barcode like '%" & k_n_nom.Text & "%'"))) <> "0" Then

                ' The balance is set only when the chosen store has a balance row for this
                ' barcode; otherwise s_raseed keeps its previous text. Items flagged k_nosale show
                ' a balance of 0.
                If IsDBNull(DLookup("raseed", "f_in_2", "k_unit_barcode like '%" & k_n_nom.Text & "%' and stor_name='" & stor_name.Text.Replace("'", "''") & "'")) = False Then
                    If DLookup("k_nosale", "f_in", "k_unit_barcode like '%" & k_n_nom.Text & "%' ") = True Then
                        s_raseed.Text = 0
                    Else
                        s_raseed.Text = NZ(DLookup("raseed", "f_in_2", "k_unit_barcode like '%" & k_n_nom.Text & "%' and stor_name='" & stor_name.Text.Replace("'", "''") & "'"))
                    End If
                End If

                k_n_nom0.Text = DLookup("k_code", "f_in", "k_unit_barcode like '%" & k_n_nom.Text & "%'")
                k_name0.Text = DLookup("k_name", "f_in", "k_unit_barcode like '%" & k_n_nom.Text & "%'")
                k_unit_name0.Text = DLookup("k_unit_name", "f_in", "k_unit_barcode like '%" & k_n_nom.Text & "%'")

                ' The cost source follows the g_cost setting: 1 reads k_uint_puy from f_in for
                ' this code and unit, 2 takes the last sf_cost in sub_purch through DLast with
                ' oto, and 3 takes the purch_av average rounded to 2 places. Any other value
                ' leaves sale_p unchanged.
                Select Case DLookup2("g_cost", "prop")
                    Case "1"
                        sale_p.Text = NZ(DLookup("k_uint_puy", "f_in", "k_code='" & k_n_nom0.Text.Replace("'", "''") & "' and k_unit_name ='" & k_unit_name0.Text.Replace("'", "''") & "'"))
                    Case "2"

                        sale_p.Text = NZ(DLast("oto", "sf_cost", "sub_purch", "sf_k_code='" & k_n_nom0.Text.Replace("'", "''") & "' and sf_k_unit_name='" & k_unit_name0.Text.Replace("'", "''") & "'"))
                    Case "3"

                        sale_p.Text = Math.Round(NZ(DLookup("av", "purch_av", "sf_k_code= '" & k_n_nom0.Text.Replace("'", "''") & "' and sf_k_unit_name= '" & k_unit_name0.Text.Replace("'", "''") & "'")), 2)
                End Select


                ' tot0 is the line key that checkGrid compares, e.g. code A100 with unit box gives
                ' "A100-box", so one item in two units makes two separate lines.
                tot0.Text = k_n_nom0.Text + "-" + k_unit_name0.Text
                ' The box then shows the item name instead of the typed barcode.
                k_n_nom.Text = k_name0.Text
                ' With ChkB1 on, a scanned barcode is added as a line at once without pressing
                ' Button1.
                If ChkB1.Checked = True Then
                    Button1.PerformClick()
                End If
            Else
                ' When no item has this barcode, the user is asked through msgbox_3. Yes opens the
                ' kind_in popup seeded with the typed text and the store, while No or Cancel
                ' select the text for re-entry.
                If NZ(DLookup("k_code", "f_in", "k_unit_barcode like '%" & k_n_nom.Text & "%'")) = 0 Then
                    msgbox_30("صنف غير مسجل .. هل تريد تكويد صنف جديد ؟")
                    If msgbox_3.DialogResult = Windows.Forms.DialogResult.Yes Then
                        ' The popup's right edge lines up with the box's right edge, and its top
                        ' sits three box heights plus 5 below the box top, e.g. top 40 and height
                        ' 20 give 105.
                        kind_in.Left = k_n_nom.Left + k_n_nom.Width - kind_in.Width
                        kind_in.Top = k_n_nom.Top + 3 * k_n_nom.Height + 5

                        kind_in.s1.Text = k_n_nom.Text
                        kind_in.stor_name0.Text = stor_name.Text
                        kind_in.f.Text = "stor_trans"
                        kind_in.fill_all_kinds()
                        kind_in.Show()
                        k_n_nom.Focus()
                        Exit Sub
                    ElseIf msgbox_3.DialogResult = Windows.Forms.DialogResult.No Then
                        k_n_nom.Focus()
                        k_n_nom.SelectAll()
                        Exit Sub
                    ElseIf msgbox_3.DialogResult = Windows.Forms.DialogResult.Cancel Then
                        k_n_nom.Focus()
                        k_n_nom.SelectAll()
                        Exit Sub
                    End If
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Shows the popup at the same position as the other handlers but without seeding its search
    ''' text or store.
    ''' </summary>
    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs)
        kind_in.Show()
        kind_in.Left = k_n_nom.Left + k_n_nom.Width - kind_in.Width
        kind_in.Top = k_n_nom.Top + 3 * k_n_nom.Height + 5
    End Sub

    ''' <summary>
    ''' Refreshes the popup's list on each key only while a kind_in form is already open and the box
    ''' is not empty, so typing alone never opens it.
    ''' </summary>
    Private Sub k_n_nom_KeyUp(sender As Object, e As KeyEventArgs) Handles k_n_nom.KeyUp
        If Application.OpenForms.OfType(Of kind_in)().Any Then
            If k_n_nom.Text.Length > 0 Then
                kind_in.Left = k_n_nom.Left + k_n_nom.Width - kind_in.Width
                kind_in.Top = k_n_nom.Top + 3 * k_n_nom.Height + 5

                kind_in.s1.Text = k_n_nom.Text
                kind_in.stor_name0.Text = stor_name.Text
                kind_in.f.Text = "stor_trans"
                kind_in.fill_all_kinds()
                kind_in.Show()
                k_n_nom.Focus()
            End If
        End If
    End Sub


    ''' <summary>
    ''' Enter on an empty box just keeps focus there. Any other key, and Enter with text, does
    ''' nothing here, which leaves resolution to the Leave handler.
    ''' </summary>
    Private Sub k_n_nom_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles k_n_nom.KeyPress
        If e.KeyChar = Chr(13) Then
            If k_n_nom.Text.Length = 0 Then
                k_n_nom.Focus()
                Exit Sub
            Else
            End If
        Else
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' acount_in opens modally with frms set to "stor_trans"; the s1.Focus call runs only once that
    ''' dialog has closed.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs)
        acount_in.frms.Text = "stor_trans"
        acount_in.ShowDialog()
        acount_in.s1.Focus()

    End Sub

End Class
