' Looks up items for a sale-return form and offers helpers for summing its grids. When the item
' field loses focus, numeric input of at least 8 digits is matched as a barcode against the f_in
' table. A match fills the code, name, unit, price, discount, tax and stock-balance fields. A miss
' offers to open kind_in to register the item. The shared functions search one grid column or add
' up its values, optionally counting only rows whose other column is positive. Typing in the item
' field refreshes kind_in's search only while that form is already open.
Partial Public Class re_sale
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Compares text ignoring case and returns the index of the first matching row in column c, or
    ''' -1 if none matches; e.g. s "ab" against rows "x","AB","ab" returns 1.
    ''' </summary>
    Shared Function checkGrid(s As String, dg As DataGridView, c As Int16) As Integer
        Dim I, idx As Int16
        idx = -1
        For I = 0 To dg.RowCount - 1
            If s.ToUpper = dg.Item(c, I).Value.ToString.ToUpper Then
                idx = I
                Exit For
            End If
        Next
        Return idx
    End Function
    ''' <summary>
    ''' Adds Val of every cell in column c, so a cell holding "12.5kg" adds 12.5 and plain text adds
    ''' 0.
    ''' </summary>
    Shared Function gerTotal(dg As DataGridView, c As Int32) As Decimal
        Dim t As Decimal
        Dim I As Int16
        For I = 0 To dg.RowCount - 1
            t += Val(dg.Item(c, I).Value)
        Next
        Return t
    End Function
    ''' <summary>
    ''' Adds column c only for rows whose column w is above zero; e.g. rows (c=10,w=14) and
    ''' (c=5,w=0) give 10.
    ''' </summary>
    Shared Function gerTotal_tax(dg As DataGridView, c As Int32, w As Int32) As Decimal
        Dim t As Decimal
        Dim I As Int16
        For I = 0 To dg.RowCount - 1
            If Val(dg.Item(w, I).Value) > 0 Then

                t += Val(dg.Item(c, I).Value)
            Else
                t += 0
            End If
        Next
        Return t
    End Function

    Private Sub k_n_nom_Leave(sender As Object, e As EventArgs) Handles k_n_nom.Leave
        leave_code()
    End Sub

    ''' <summary>
    ''' Only numeric input of 8 characters or more is looked up as a barcode; the branches above
    ''' keep focus in the field for unresolved short input.
    ''' </summary>
    Sub leave_code()
        ' Closes any open search popup before deciding, so it does not stay over the field once
        ' the field is left.
        kind_in.Close()

        ' VB's And evaluates every condition; k_n_nom0 being empty means no item has been resolved
        ' yet, so the unresolved text keeps focus.
        If Not IsNumeric(k_n_nom.Text) And k_n_nom0.Text.Length = 0 And k_n_nom.Text.Length <> 0 Then

            k_n_nom.Focus()

        ElseIf IsNumeric(k_n_nom.Text) And k_n_nom0.Text.Length = 0 And k_n_nom.Text.Length < 8 Then
            k_n_nom.Focus()
        ElseIf IsNumeric(k_n_nom.Text) And k_n_nom.Text.Length >= 8 Then
            ' Single quotes are doubled so the barcode stays inside the quoted literal of each
            ' criteria string below.
            Dim barcode As String = k_n_nom.Text.Replace("'", "''")
            ' NZ turns a missing match into 0. The like '%…%' criteria matches any stored barcode
            ' containing the typed digits, and every later DLookup repeats the same criteria.
            If CStr(NZ(DLookup("k_code", "f_in", "k_unit_barcode like '%" & barcode & "%'"))) <> "0" Then
                k_n_nom0.Text = DLookup("k_code", "f_in", "k_unit_barcode like '%" & barcode & "%'")
                k_name0.Text = DLookup("k_name", "f_in", "k_unit_barcode like '%" & barcode & "%'")
                k_unit_name0.Text = DLookup("k_unit_name", "f_in", "k_unit_barcode like '%" & barcode & "%'")
                ' s is the last sale price (oto) of this barcode to the selected customer, or 0
                ' when there is none.
                Dim s As Decimal = NZ(DLast("oto", "sf_sale", "last_sale_for_cust", "ac_code='" & ac_code0.Text.Replace("'", "''") & "' and k_unit_barcode like'%" & barcode & "%'"))
                ' With no customer, or with v_chk3 "False", the price comes from the price level
                ' chosen in sale_price (index 0-2 maps to k_unit_price1-3). Otherwise the
                ' customer's last price wins if positive. Any other index leaves sale_p unchanged.
                If Not String.IsNullOrEmpty(ac_code0.Text) Then
                    If v_chk3 = "False" Then
                        Select Case sale_price.SelectedIndex
                            Case 0
                                sale_p.Text = DLookup("k_unit_price1", "f_in", "k_unit_barcode like '%" & barcode & "%'")
                            Case 1
                                sale_p.Text = DLookup("k_unit_price2", "f_in", "k_unit_barcode like '%" & barcode & "%'")
                            Case 2
                                sale_p.Text = DLookup("k_unit_price3", "f_in", "k_unit_barcode like '%" & barcode & "%'")
                        End Select
                    Else
                        If s > 0 Then
                            sale_p.Text = NZ(DLast("oto", "sf_sale", "last_sale_for_cust", "ac_code='" & ac_code0.Text.Replace("'", "''") & "' and k_unit_barcode like'%" & barcode & "%'"))
                        ElseIf s = 0 Then
                            Select Case sale_price.SelectedIndex
                                Case 0
                                    sale_p.Text = DLookup("k_unit_price1", "f_in", "k_unit_barcode like '%" & barcode & "%'")
                                Case 1
                                    sale_p.Text = DLookup("k_unit_price2", "f_in", "k_unit_barcode like '%" & barcode & "%'")
                                Case 2
                                    sale_p.Text = DLookup("k_unit_price3", "f_in", "k_unit_barcode like '%" & barcode & "%'")
                            End Select
                        End If
                    End If
                Else
                    Select Case sale_price.SelectedIndex
                        Case 0
                            sale_p.Text = DLookup("k_unit_price1", "f_in", "k_unit_barcode like '%" & barcode & "%'")
                        Case 1
                            sale_p.Text = DLookup("k_unit_price2", "f_in", "k_unit_barcode like '%" & barcode & "%'")
                        Case 2
                            sale_p.Text = DLookup("k_unit_price3", "f_in", "k_unit_barcode like '%" & barcode & "%'")
                    End Select

                End If
                k_khasm0.Text = DLookup("k_khasm", "f_in", "k_unit_barcode like '%" & barcode & "%'")
                k_tax.Checked = DLookup("tax", "f_in", "k_unit_barcode like '%" & barcode & "%'")
                k_tax_valu.Text = DLookup("k_tax_valu", "f_in", "k_unit_barcode like '%" & barcode & "%'")
                ' Discount amount is the percent times the price over 100; e.g. 5 and 200 give 10.
                k_khasm0_c.Text = Val(k_khasm0.Text) * Val(sale_p.Text) / 100
                tot0.Text = k_n_nom0.Text & "-" & k_unit_name0.Text
                ' The field now shows the item name, and k_n_nom0 is filled, so leaving the field
                ' again matches no branch and triggers no new lookup.
                k_n_nom.Text = k_name0.Text
                chk_raseed.Text = 0
                ' Stock balance is summed only under these settings and otherwise stays 0; with
                ' u_fasl "True" it is limited to the current year. "#.00" renders 12.5 as "12.50".
                If p_rassed = "False" Or u_p_cost = "3" Then
                    If u_fasl = "True" Then
                        chk_raseed.Text = Val(Dsum("raseed", "f_in_2", "k_code='" & k_n_nom0.Text.Replace("'", "''") & "' and k_unit_name='" & k_unit_name0.Text.Replace("'", "''") & "' and yr ='" & curnt_year & "' and branch_id = '" & c_Branch_Id & "'")).ToString("#.00")
                    Else
                        chk_raseed.Text = Val(Dsum("raseed", "f_in_2", "k_code='" & k_n_nom0.Text.Replace("'", "''") & "' and k_unit_name='" & k_unit_name0.Text.Replace("'", "''") & "' and branch_id = '" & c_Branch_Id & "'")).ToString("#.00")
                    End If
                End If
                ' When ChkB1 is ticked, the item is passed straight on through Button1.
                If ChkB1.Checked = True Then Button1.PerformClick()

            ElseIf NZ(DLookup("k_code", "f_in", "k_unit_barcode like '%" & barcode & "%'")) = 0 Then

                ' Asks whether to register the unknown item; the result is read from msgbox_3
                ' below.
                msgbox_30("صنف غير مسجل .. هل تريد تكويد صنف جديد ؟")
                If msgbox_3.DialogResult = Windows.Forms.DialogResult.Yes Then
                    kind_in.Left = k_n_nom.Left + k_n_nom.Width - kind_in.Width
                    ' Places the popup right-aligned with the field, three field heights plus 5
                    ' pixels below its top.
                    kind_in.Top = k_n_nom.Top + 3 * k_n_nom.Height + 5
                    kind_in.s1.Text = k_n_nom.Text
                    kind_in.stor_name0.Text = stor_name.Text
                    ' Tags kind_in with this form's name before its list is filled and shown.
                    kind_in.f.Text = "re_sale"
                    kind_in.fill_all_kinds()
                    kind_in.Show()
                    k_n_nom.Focus()
                ElseIf msgbox_3.DialogResult = Windows.Forms.DialogResult.No Then
                    k_n_nom.Focus()
                    k_n_nom.SelectAll()
                ElseIf msgbox_3.DialogResult = Windows.Forms.DialogResult.Cancel Then
                    k_n_nom.Focus()
                    k_n_nom.SelectAll()
                End If

            End If
        End If
    End Sub

    ''' <summary>
    ''' Shows kind_in at the same position used by the key handler and the lookup.
    ''' </summary>
    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs)
        kind_in.Show()
        kind_in.Left = k_n_nom.Left + k_n_nom.Width - kind_in.Width
        kind_in.Top = k_n_nom.Top + 3 * k_n_nom.Height + 5
    End Sub

    Private Sub k_n_nom_KeyUp(sender As Object, e As KeyEventArgs) Handles k_n_nom.KeyUp
        ' The popup is refreshed only if already open, so typing alone never opens it.
        If Application.OpenForms.OfType(Of kind_in).Any Then
            If Not k_n_nom.Text.Length = 0 Then
                kind_in.Left = k_n_nom.Left + k_n_nom.Width - kind_in.Width
                kind_in.Top = k_n_nom.Top + 3 * k_n_nom.Height + 5
                kind_in.s1.Text = k_n_nom.Text
                kind_in.stor_name0.Text = stor_name.Text
                kind_in.f.Text = "re_sale"
                kind_in.fill_all_kinds()
                kind_in.Show()
                k_n_nom.Focus()
            End If
        End If
    End Sub

    Private Sub k_n_nom_KeyPress(sender As Object, e As KeyPressEventArgs) Handles k_n_nom.KeyPress
        ' Enter on an empty field keeps focus there; other keys and non-empty text do nothing.
        If e.KeyChar = Chr(13) Then
            If k_n_nom.Text.Length = 0 Then
                k_n_nom.Focus()

            Else

            End If
        Else

        End If
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ' Tags the account dialog with this form's name before showing it modally; s1.Focus runs
        ' only after the dialog closes.
        acount_in.frms.Text = "re_sale"
        acount_in.ShowDialog()
        acount_in.s1.Focus()
    End Sub
End Class
