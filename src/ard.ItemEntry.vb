' Handles item entry on the ard form, mainly resolving what is typed in k_n_nom into item details
' and a sale price. Leaving the box calls leave_code, which looks the text up as a barcode in
' f_in, fills the hidden item fields, picks a price and can press Button1 automatically. Unknown
' barcodes, and typing while kind_in is open, route the text to the kind_in form for searching or
' creating an item. Shared grid helpers find a row or total a column, and a collapsible touch
' panel shows up to twenty preset items.
Partial Public Class ard
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns the index of the first row whose column c text equals s, ignoring case, or -1 when
    ''' no row matches; for s "abc" and row 2 holding "ABC", the result is 2.
    ''' </summary>
    Public Shared Function checkGrid(ByVal s As String, ByVal dg As DataGridView, ByVal c As Short) As Integer
        Dim r As Short = -1
        For i As Short = 0 To dg.RowCount - 1
            If s.ToUpper = dg.Item(c, i).Value.ToString.ToUpper Then
                r = i
                Exit For
            End If
        Next
        Return r
    End Function
    ''' <summary>
    ''' Sums column c over every row using Val, so text that does not start with a number adds 0;
    ''' cells "12.5" and "3" give 15.5.
    ''' </summary>
    Public Shared Function gerTotal(dg As DataGridView, c As Integer) As Decimal
        Dim t As Decimal
        For i As Short = 0 To dg.RowCount - 1
            t += Val(dg.Item(c, i).Value)

        Next
        Return t
    End Function
    ''' <summary>
    ''' Sums column c only for rows whose column w value is above zero; rows (100, 14) and (50, 0)
    ''' give 100.
    ''' </summary>
    Public Shared Function gerTotal_tax(dg As DataGridView, c As Integer, w As Integer) As Decimal
        Dim t As Decimal
        For i As Short = 0 To dg.RowCount - 1
            If Val(dg.Item(w, i).Value) > 0 Then
                t += Val(dg.Item(c, i).Value)
            Else
                t += 0
            End If
        Next
        Return t
    End Function

    Private Sub k_n_nom_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles k_n_nom.Leave
        Call leave_code()
    End Sub
    ''' <summary>
    ''' kind_in is closed first so a stale search list does not stay open while the new text is
    ''' checked.
    ''' </summary>
    Public Sub leave_code()
        kind_in.Close()
        ' Non-empty, non-numeric text with no item code yet keeps focus in the box instead of
        ' letting the user move on.
        If Not IsNumeric(k_n_nom.Text) And k_n_nom0.Text.Length = 0 And k_n_nom.Text.Length <> 0 Then
            Me.k_n_nom.Focus()
            Exit Sub
        End If
        ' A numeric entry shorter than 8 characters is not accepted as a barcode, so focus stays
        ' in the box.
        If IsNumeric(k_n_nom.Text) And k_n_nom0.Text.Length = 0 And k_n_nom.Text.Length < 8 Then
            Me.k_n_nom.Focus()
            Exit Sub
        End If


        ' The lookup below runs only for numeric text of 8 characters or more.
        If IsNumeric(k_n_nom.Text) And k_n_nom.Text.Length >= 8 Then
            ' Single quotes are doubled so the barcode can sit inside the quoted LIKE pattern of
            ' each lookup below.
            Dim bc As String = k_n_nom.Text.Replace("'", "''")
            ' The pattern "%bc%" matches any stored barcode that contains the typed digits, and
            ' the code treats "0" from NZ as "no item found".
            If CStr(NZ(DLookup("k_code", "f_in", "k_unit_barcode like '%" & bc & "%'"))) <> "0" Then
                k_n_nom0.Text = DLookup("k_code", "f_in", "k_unit_barcode like '%" & bc & "%'")
                k_name0.Text = DLookup("k_name", "f_in", "k_unit_barcode like '%" & bc & "%'")
                k_unit_name0.Text = DLookup("k_unit_name", "f_in", "k_unit_barcode like '%" & bc & "%'")

                ' qq holds the last oto value for this customer and barcode through DLast; NZ
                ' makes it 0 when there is none.
                Dim qq As Decimal = NZ(DLast("oto", "sf_sale", "last_sale_for_cust", "ac_code='" & ac_code0.Text.Replace("'", "''") & "' and k_unit_barcode like'%" & bc & "%'"))
                ' Price rules: with no customer code, or when v_chk3 is "False", the price comes
                ' from k_unit_price1, 2 or 3 by sale_price index 0 to 2. Otherwise, a positive
                ' last price for the customer is reused, and zero falls back to the indexed price.
                ' A negative qq, or an index outside 0 to 2, leaves sale_p as it was.
                If Not String.IsNullOrEmpty(ac_code0.Text) Then
                    If v_chk3 = "False" Then
                        Select Case sale_price.SelectedIndex
                            Case 0
                                sale_p.Text = DLookup("k_unit_price1", "f_in", "k_unit_barcode like '%" & bc & "%'")
                            Case 1
                                sale_p.Text = DLookup("k_unit_price2", "f_in", "k_unit_barcode like '%" & bc & "%'")
                            Case 2
                                sale_p.Text = DLookup("k_unit_price3", "f_in", "k_unit_barcode like '%" & bc & "%'")
                        End Select
                    ElseIf qq > 0 Then
                        sale_p.Text = NZ(DLast("oto", "sf_sale", "last_sale_for_cust", "ac_code='" & ac_code0.Text.Replace("'", "''") & "' and k_unit_barcode like'%" & bc & "%'"))
                    ElseIf qq = 0 Then
                        Select Case sale_price.SelectedIndex
                            Case 0
                                sale_p.Text = DLookup("k_unit_price1", "f_in", "k_unit_barcode like '%" & bc & "%'")
                            Case 1
                                sale_p.Text = DLookup("k_unit_price2", "f_in", "k_unit_barcode like '%" & bc & "%'")
                            Case 2
                                sale_p.Text = DLookup("k_unit_price3", "f_in", "k_unit_barcode like '%" & bc & "%'")
                        End Select
                    End If

                Else
                    Select Case sale_price.SelectedIndex
                        Case 0
                            sale_p.Text = DLookup("k_unit_price1", "f_in", "k_unit_barcode like '%" & bc & "%'")
                        Case 1
                            sale_p.Text = DLookup("k_unit_price2", "f_in", "k_unit_barcode like '%" & bc & "%'")
                        Case 2
                            sale_p.Text = DLookup("k_unit_price3", "f_in", "k_unit_barcode like '%" & bc & "%'")
                    End Select

                End If
                ' Discount rate, tax flag and tax value are read after the price so the discount
                ' amount below uses the chosen price.
                k_khasm0.Text = DLookup("k_khasm", "f_in", "k_unit_barcode like '%" & bc & "%'")
                k_tax.Checked = DLookup("tax", "f_in", "k_unit_barcode like '%" & bc & "%'")
                k_tax_valu.Text = DLookup("k_tax_valu", "f_in", "k_unit_barcode like '%" & bc & "%'")
                ' The discount amount is a percentage of the price; a rate of 10 on a price of 250
                ' gives 25.
                k_khasm0_c.Text = Val(k_khasm0.Text) * Val(sale_p.Text) / 100


                tot0.Text = k_n_nom0.Text & "-" & k_unit_name0.Text
                ' Replacing the typed barcode with the item name makes the text non-numeric, so
                ' leaving the box again skips the barcode lookup.
                k_n_nom.Text = k_name0.Text
                ' When ChkB1 is ticked, the item is committed at once by raising Button1's click,
                ' as used for scan-and-add entry.
                If ChkB1.Checked Then
                    Button1.PerformClick()

                End If
            ElseIf NZ(DLookup("k_code", "f_in", "k_unit_barcode like '%" & bc & "%'")) = 0 Then
                msgbox_30("صنف غير مسجل .. هل تريد تكويد صنف جديد ؟")
                If msgbox_3.DialogResult = Windows.Forms.DialogResult.Yes Then
                    ' Aligns kind_in's right edge with the box; with Left 400, Width 200 and a
                    ' kind_in width of 300, Left becomes 300. Top is three box heights plus 5
                    ' below the box's top.
                    kind_in.Left = k_n_nom.Left + k_n_nom.Width - kind_in.Width
                    kind_in.Top = k_n_nom.Top + 3 * k_n_nom.Height + 5

                    ' kind_in receives the search text, the store name and "ard" in f before
                    ' fill_all_kinds runs, so the list is built with these values.
                    kind_in.s1.Text = k_n_nom.Text
                    kind_in.stor_name0.Text = stor_name.Text
                    kind_in.f.Text = "ard"
                    kind_in.fill_all_kinds()
                    kind_in.Show()
                    Me.k_n_nom.Focus()
                ElseIf msgbox_3.DialogResult = Windows.Forms.DialogResult.No Then
                    Me.k_n_nom.Focus()
                    Me.k_n_nom.SelectAll()

                ElseIf msgbox_3.DialogResult = Windows.Forms.DialogResult.Cancel Then
                    Me.k_n_nom.Focus()
                    Me.k_n_nom.SelectAll()

                End If
            End If
        End If
    End Sub
    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs)

        kind_in.Show()
        kind_in.Left = k_n_nom.Left + k_n_nom.Width - kind_in.Width
        kind_in.Top = k_n_nom.Top + 3 * k_n_nom.Height + 5
    End Sub

    ''' <summary>
    ''' Only while kind_in is already open, each key release re-runs its search with the current
    ''' text and keeps the window placed under the box.
    ''' </summary>
    Private Sub k_n_nom_KeyUp(sender As Object, e As KeyEventArgs) Handles k_n_nom.KeyUp
        If Application.OpenForms.OfType(Of kind_in).Any = True Then
            If k_n_nom.Text.Length > 0 Then
                kind_in.Left = k_n_nom.Left + k_n_nom.Width - kind_in.Width
                kind_in.Top = k_n_nom.Top + 3 * k_n_nom.Height + 5
                kind_in.s1.Text = k_n_nom.Text

                kind_in.stor_name0.Text = stor_name.Text
                kind_in.f.Text = "ard"
                kind_in.fill_all_kinds()
                kind_in.Show()
                Me.k_n_nom.Focus()
            End If
        End If
    End Sub

    Private Sub k_n_nom_KeyPress(sender As Object, e As KeyPressEventArgs) Handles k_n_nom.KeyPress

        ' Enter (character 13) on an empty box only keeps focus there.
        If e.KeyChar = Chr(13) Then
            If k_n_nom.Text.Length = 0 Then
                Me.k_n_nom.Focus()
                Exit Sub
            End If

        End If
    End Sub
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ' frms is set to "ard" before the modal ShowDialog, and s1.Focus runs only after the
        ' dialog closes.
        acount_in.frms.Text = "ard"

        acount_in.ShowDialog()
        acount_in.s1.Focus()
    End Sub
    ''' <summary>
    ''' Toggles the touch panel, Panel2 of Split1; the splitter is put 145 pixels above the bottom
    ''' either way, so a height of 600 gives 455.
    ''' </summary>
    Private Sub Button11_Click(sender As Object, e As EventArgs)
        If Split1.Panel2Collapsed = True Then

            Split1.Panel2Collapsed = False
            ' The twenty buttons are filled only on the first expand: btuch1.Tag then becomes
            ' either "0" or a barcode and is no longer empty.
            If String.IsNullOrEmpty(btuch1.Tag) Then
                ' Each button's Tag keeps the barcode stored for touch slot N in kinds_units; the
                ' caption is set to the item name only when a barcode exists.
                btuch1.Tag = NZ(DLookup("k_unit_barcode", "kinds_units", "touch='1'"))
                If btuch1.Tag <> "0" Then
                    btuch1.Text = DLookup("k_name", "f_in", "k_unit_barcode='" & CStr(btuch1.Tag).Replace("'", "''") & "'")
                End If
                btuch2.Tag = NZ(DLookup("k_unit_barcode", "kinds_units", "touch='2'"))
                If btuch2.Tag <> "0" Then
                    btuch2.Text = DLookup("k_name", "f_in", "k_unit_barcode='" & CStr(btuch2.Tag).Replace("'", "''") & "'")
                End If
                btuch3.Tag = NZ(DLookup("k_unit_barcode", "kinds_units", "touch='3'"))
                If btuch3.Tag <> "0" Then
                    btuch3.Text = DLookup("k_name", "f_in", "k_unit_barcode='" & CStr(btuch3.Tag).Replace("'", "''") & "'")
                End If
                btuch4.Tag = NZ(DLookup("k_unit_barcode", "kinds_units", "touch='4'"))
                If btuch4.Tag <> "0" Then
                    btuch4.Text = DLookup("k_name", "f_in", "k_unit_barcode='" & CStr(btuch4.Tag).Replace("'", "''") & "'")
                End If
                btuch5.Tag = NZ(DLookup("k_unit_barcode", "kinds_units", "touch='5'"))
                If btuch5.Tag <> "0" Then
                    btuch5.Text = DLookup("k_name", "f_in", "k_unit_barcode='" & CStr(btuch5.Tag).Replace("'", "''") & "'")
                End If
                btuch6.Tag = NZ(DLookup("k_unit_barcode", "kinds_units", "touch='6'"))
                If btuch6.Tag <> "0" Then
                    btuch6.Text = DLookup("k_name", "f_in", "k_unit_barcode='" & CStr(btuch6.Tag).Replace("'", "''") & "'")
                End If
                btuch7.Tag = NZ(DLookup("k_unit_barcode", "kinds_units", "touch='7'"))
                If btuch7.Tag <> "0" Then
                    btuch7.Text = DLookup("k_name", "f_in", "k_unit_barcode='" & CStr(btuch7.Tag).Replace("'", "''") & "'")
                End If
                btuch8.Tag = NZ(DLookup("k_unit_barcode", "kinds_units", "touch='8'"))
                If btuch8.Tag <> "0" Then
                    btuch8.Text = DLookup("k_name", "f_in", "k_unit_barcode='" & CStr(btuch8.Tag).Replace("'", "''") & "'")
                End If
                btuch9.Tag = NZ(DLookup("k_unit_barcode", "kinds_units", "touch='9'"))
                If btuch9.Tag <> "0" Then
                    btuch9.Text = DLookup("k_name", "f_in", "k_unit_barcode='" & CStr(btuch9.Tag).Replace("'", "''") & "'")
                End If
                btuch10.Tag = NZ(DLookup("k_unit_barcode", "kinds_units", "touch='10'"))
                If btuch10.Tag <> "0" Then
                    btuch10.Text = DLookup("k_name", "f_in", "k_unit_barcode='" & CStr(btuch10.Tag).Replace("'", "''") & "'")
                End If
                btuch11.Tag = NZ(DLookup("k_unit_barcode", "kinds_units", "touch='11'"))
                If btuch11.Tag <> "0" Then
                    btuch11.Text = DLookup("k_name", "f_in", "k_unit_barcode='" & CStr(btuch11.Tag).Replace("'", "''") & "'")
                End If
                btuch12.Tag = NZ(DLookup("k_unit_barcode", "kinds_units", "touch='12'"))
                If btuch12.Tag <> "0" Then
                    btuch12.Text = DLookup("k_name", "f_in", "k_unit_barcode='" & CStr(btuch12.Tag).Replace("'", "''") & "'")
                End If
                btuch13.Tag = NZ(DLookup("k_unit_barcode", "kinds_units", "touch='13'"))
                If btuch13.Tag <> "0" Then
                    btuch13.Text = DLookup("k_name", "f_in", "k_unit_barcode='" & CStr(btuch13.Tag).Replace("'", "''") & "'")
                End If
                btuch14.Tag = NZ(DLookup("k_unit_barcode", "kinds_units", "touch='14'"))
                If btuch14.Tag <> "0" Then
                    btuch14.Text = DLookup("k_name", "f_in", "k_unit_barcode='" & CStr(btuch14.Tag).Replace("'", "''") & "'")
                End If
                btuch15.Tag = NZ(DLookup("k_unit_barcode", "kinds_units", "touch='15'"))
                If btuch15.Tag <> "0" Then
                    btuch15.Text = DLookup("k_name", "f_in", "k_unit_barcode='" & CStr(btuch15.Tag).Replace("'", "''") & "'")
                End If
                btuch16.Tag = NZ(DLookup("k_unit_barcode", "kinds_units", "touch='16'"))
                If btuch16.Tag <> "0" Then
                    btuch16.Text = DLookup("k_name", "f_in", "k_unit_barcode='" & CStr(btuch16.Tag).Replace("'", "''") & "'")
                End If
                btuch17.Tag = NZ(DLookup("k_unit_barcode", "kinds_units", "touch='17'"))
                If btuch17.Tag <> "0" Then
                    btuch17.Text = DLookup("k_name", "f_in", "k_unit_barcode='" & CStr(btuch17.Tag).Replace("'", "''") & "'")
                End If
                btuch18.Tag = NZ(DLookup("k_unit_barcode", "kinds_units", "touch='18'"))
                If btuch18.Tag <> "0" Then
                    btuch18.Text = DLookup("k_name", "f_in", "k_unit_barcode='" & CStr(btuch18.Tag).Replace("'", "''") & "'")
                End If
                btuch19.Tag = NZ(DLookup("k_unit_barcode", "kinds_units", "touch='19'"))
                If btuch19.Tag <> "0" Then
                    btuch19.Text = DLookup("k_name", "f_in", "k_unit_barcode='" & CStr(btuch19.Tag).Replace("'", "''") & "'")
                End If
                btuch20.Tag = NZ(DLookup("k_unit_barcode", "kinds_units", "touch='20'"))
                If btuch20.Tag <> "0" Then
                    btuch20.Text = DLookup("k_name", "f_in", "k_unit_barcode='" & CStr(btuch20.Tag).Replace("'", "''") & "'")
                End If
            End If
            Split1.SplitterDistance = Val(Split1.Height) - 145
        ElseIf Split1.Panel2Collapsed = False Then
            Split1.Panel2Collapsed = True
            Split1.SplitterDistance = Val(Split1.Height) - 145
        End If

    End Sub
End Class
