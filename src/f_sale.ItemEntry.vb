' Partial form class that turns a scanned or typed barcode into a priced item line and keeps the
' invoice totals in step with the item grid. leave_code runs when the barcode box loses focus. It
' looks the code up in f_in, fills price, discount, tax, image and stock fields, and offers to
' open the kind_in picker when nothing matches. sum_all_invoice adds up grid columns through the
' shared gerTotal helpers into the total, net, paid and remaining boxes. safi_am stores the chosen
' customer's prior balance in safi_am_0, which both methods add to fs_baki to fill am2, so it must
' run after a customer is picked for am2 to include that balance.
Partial Public Class f_sale
    Inherits System.Windows.Forms.Form

    '////////////////////////
    '////////////////////////

    '*********************************
    Public Sub sum_all_invoice()

        ' Each box is filled from column sums of the grid. The discount total fs_khasm_c is set
        ' first because the net, TotalAmount and fs_reph lines subtract it. For example, column 7
        ' = 100, column 9 = 10 and discount = 5 give fs_total 90.00 and fs_safi 85.00.
        unit_count.Text = Val(gerTotal(dg, 5))
        fs_total.Text = (Val(gerTotal(dg, 7)) - Val(gerTotal(dg, 9))).ToString("#.00")
        f_tax.Text = Val(gerTotal(dg, 11)).ToString("#.00")
        fs_khasm_c.Text = Val(gerTotal_shamel(dg, 11, 25)).ToString("#.00")
        fs_safi.Text = (Val(fs_total.Text) - Val(NZ(fs_khasm_c.Text))).ToString("#.00")
        TotalAmount.Text = (Val(gerTotal(dg, 12)) - Val(NZ(fs_khasm_c.Text))).ToString("#.00")
        fs_safi_a.Text = Val(TotalAmount.Text).ToString("#.00")
        fs_reph.Text = (Val(gerTotal(dg, 14)) - Val(NZ(fs_khasm_c.Text))).ToString("#.00")

        ' With the first payment method the paid amount is forced to "0", so the whole net becomes
        ' the remaining balance. With the second, the remaining balance is net minus whatever the
        ' user typed in fs_madfo.
        If fs_pmethod.EditValue = "نقدي" Then
            fs_madfo.Text = "0"
            fs_baki.Text = Val((NZ(fs_safi_a.Text) - NZ(fs_madfo.Text))).ToString("#.00")
        ElseIf fs_pmethod.EditValue = "آجل" Then
            fs_baki.Text = Val(NZ(fs_safi_a.Text) - NZ(fs_madfo.Text)).ToString("#.00")
        End If
        '///////////////////
        If hala.Text = "new" Then
            If u_cash = True Then
                fs_madfo.Text = fs_safi_a.Text
                cash.Text = fs_safi_a.Text
                fs_baki.Text = "0"
                pcash.Text = fs_safi_a.Text
            End If
        End If
        fs_tak.Text = Val(gerTotal(dg, 13))
        ' Uses the prior balance that safi_am last stored in safi_am_0, so it is stale until
        ' safi_am has run for the current customer.
        am2.Text = safi_am_0 + fs_baki.Text

    End Sub
    '*********************************
    Shared Function checkGrid(ByVal s As String, dg As DataGridView, ByVal c As Short) As Integer
        ' Returns the index of the first row whose column c equals s, ignoring case. Returns -1 if
        ' no row matches or the grid is empty.
        Dim check As Short = -1, y As Short = 0
        For y = 0 To dg.RowCount - 1
            If s.ToUpper = CStr(dg.Item(c, y).Value.ToString).ToUpper Then
                check = y
                Exit For
            End If
        Next
        Return check
    End Function
    '*********************************
    Shared Function gerTotal(dg As DataGridView, ByVal c As Integer) As Decimal
        ' Sums Val of column c over every row. An empty grid gives 0.
        Dim s As Decimal = 0, y As Short = 0
        For y = 0 To dg.RowCount - 1
            s = s + Val(dg.Item(c, y).Value)
        Next
        Return s
    End Function

    Public Shared Function gerTotal_tax(dg As DataGridView, ByVal c As Integer, ByVal w As Integer) As Decimal
        Dim s As Decimal = 0, y As Short = 0
        For y = 0 To dg.RowCount - 1
            ' Only rows whose column w is positive add their column c value to the sum.
            If Val(dg.Item(w, y).Value) > 0 Then
                s = s + Val(dg.Item(c, y).Value)
            Else
                s = s + (0)
            End If
        Next
        Return s
    End Function

    Public Shared Function gerTotal_shamel(dg As DataGridView, ByVal c As Integer, ByVal w As Integer) As Decimal
        ' Any error inside the loop is skipped, so a row that cannot be read simply adds nothing.
        On Error Resume Next
        Dim s As Decimal = 0, y As Short = 0
        For y = 0 To dg.RowCount - 1
            ' Only rows whose column w reads "True" are summed. For example, flags True/False/True
            ' with column 11 values 5, 7, 3 give 8.
            If dg.Item(w, y).Value = "True" Then
                s = s + Val(dg.Item(c, y).Value)
            Else
                s = s + (0)
            End If
        Next
        Return s
    End Function

    '*******************************************
    Private Sub k_n_nom_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles k_n_nom.Leave
        leave_code()
    End Sub
    '*********************************************************
    Sub leave_code()
        kind_in.Close()
        Dim ky1 As String, am1 As String
        ' Non-numeric text with no resolved item code, or numeric text shorter than 8 characters,
        ' keeps the focus in the box. Empty text and anything not caught here, other than numbers
        ' of 8 or more characters, fall through and do nothing.
        If IsNumeric(k_n_nom.Text) = False And k_n_nom0.Text.Length = 0 And k_n_nom.Text.Length <> 0 Then
            k_n_nom.Focus() : Exit Sub
        End If
        If IsNumeric(k_n_nom.Text) = True And k_n_nom0.Text.Length = 0 And k_n_nom.Text.Length < 8 Then
            k_n_nom.Focus() : Exit Sub
        End If
        If IsNumeric(k_n_nom.Text) = True And k_n_nom.Text.Length >= 8 Then
            If u_miz_ok = True Then
                ' Weighed-item barcode: the length must equal u_miz_tall and the first two
                ' characters must equal u_miz_begn. For example, with code length 5 and weight
                ' length 5, "2112345012505" yields item code "12345" and weight "01250", which
                ' becomes a count of 1.25.
                If k_n_nom.Text.Length = u_miz_tall Then
                    If Mid(k_n_nom.Text, 1, 2) = u_miz_begn Then
                        Dim cz As String = 0
                        cz = Mid(k_n_nom.Text, 3, u_miz_code)
                        ky1 = DLookup("k_unit_barcode", "f_in", "k_code ='" & cz & "'") & ""
                        am1 = Mid(k_n_nom.Text, 3 + u_miz_code, u_miz_wzn)
                        ' The barcode is swapped for the real one only when the embedded item code
                        ' exists in f_in.
                        mizan_vr = Not String.IsNullOrEmpty(ky1)
                    End If
                End If
            End If
            If mizan_vr = True Then
                countt.Text = CDbl(am1) / 1000
                k_n_nom.Text = ky1
            End If


            ' Every lookup matches any barcode that contains the typed text. Single quotes are
            ' doubled so the text stays inside the SQL literal.
            If CStr(NZ(DLookup("k_code", "f_in", "k_unit_barcode like '%" & Replace(k_n_nom.Text, "'", "''") & "%'"))) <> "0" Then

                k_nosale.Checked = CBool(DLookup("k_nosale", "f_in", "k_unit_barcode like '%" & Replace(k_n_nom.Text, "'", "''") & "%'"))
                'sale availablity
                k_n_nom0.Text = DLookup("k_code", "f_in", "k_unit_barcode like '%" & Replace(k_n_nom.Text, "'", "''") & "%'")
                k_name0.Text = DLookup("k_name", "f_in", "k_unit_barcode like '%" & Replace(k_n_nom.Text, "'", "''") & "%'")
                k_unit_name0.Text = DLookup("k_unit_name", "f_in", "k_unit_barcode like '%" & Replace(k_n_nom.Text, "'", "''") & "%'")
                ' This is the last price charged to this customer for the item, used only when
                ' v_chk3 is not "False" and the value is above zero. Otherwise the price comes
                ' from the list selected in sale_price. With no list selected, sale_p keeps its
                ' old text.
                Dim lst_sl As Decimal = NZ(DLast("oto", "sf_sale", "last_sale_for_cust", "ac_code='" & Replace(ac_code0.Text, "'", "''") & "' and k_unit_barcode like'%" & Replace(k_n_nom.Text, "'", "''") & "%'"))
                If Not String.IsNullOrEmpty(ac_code0.Text) Then
                    If v_chk3 = "False" Then
                        Select Case sale_price.SelectedIndex
                            Case 0
                                sale_p.Text = DLookup("k_unit_price1", "f_in", "k_unit_barcode like '%" & Replace(k_n_nom.Text, "'", "''") & "%'")
                            Case 1
                                sale_p.Text = DLookup("k_unit_price2", "f_in", "k_unit_barcode like '%" & Replace(k_n_nom.Text, "'", "''") & "%'")
                            Case 2
                                sale_p.Text = DLookup("k_unit_price3", "f_in", "k_unit_barcode like '%" & Replace(k_n_nom.Text, "'", "''") & "%'")
                        End Select
                    Else
                        If lst_sl > 0 Then
                            sale_p.Text = NZ(DLast("oto", "sf_sale", "last_sale_for_cust", "ac_code='" & Replace(ac_code0.Text, "'", "''") & "' and k_unit_barcode like'%" & Replace(k_n_nom.Text, "'", "''") & "%'"))
                        ElseIf lst_sl = 0 Then

                            Select Case sale_price.SelectedIndex
                                Case 0
                                    sale_p.Text = DLookup("k_unit_price1", "f_in", "k_unit_barcode like '%" & Replace(k_n_nom.Text, "'", "''") & "%'")
                                Case 1
                                    sale_p.Text = DLookup("k_unit_price2", "f_in", "k_unit_barcode like '%" & Replace(k_n_nom.Text, "'", "''") & "%'")
                                Case 2
                                    sale_p.Text = DLookup("k_unit_price3", "f_in", "k_unit_barcode like '%" & Replace(k_n_nom.Text, "'", "''") & "%'")
                            End Select

                        End If
                    End If
                Else
                    Select Case sale_price.SelectedIndex
                        Case 0
                            sale_p.Text = DLookup("k_unit_price1", "f_in", "k_unit_barcode like '%" & Replace(k_n_nom.Text, "'", "''") & "%'")
                        Case 1
                            sale_p.Text = DLookup("k_unit_price2", "f_in", "k_unit_barcode like '%" & Replace(k_n_nom.Text, "'", "''") & "%'")
                        Case 2
                            sale_p.Text = DLookup("k_unit_price3", "f_in", "k_unit_barcode like '%" & Replace(k_n_nom.Text, "'", "''") & "%'")
                    End Select
                End If
                k_khasm0.Text = DLookup("k_khasm", "f_in", "k_unit_barcode like '%" & Replace(k_n_nom.Text, "'", "''") & "%'")
                k_tax.Checked = DLookup("tax", "f_in", "k_unit_barcode like '%" & Replace(k_n_nom.Text, "'", "''") & "%'")
                k_tax_valu.Text = DLookup("k_tax_valu", "f_in", "k_unit_barcode like '%" & Replace(k_n_nom.Text, "'", "''") & "%'")
                ' The item discount is a percentage of the price. For example, 10 and 50 give 5.
                k_khasm0_c.Text = Val(k_khasm0.Text) * Val(sale_p.Text) / 100

                tot0.Text = k_n_nom0.Text + "-" + k_unit_name0.Text

                ' From here on k_n_nom holds the item name rather than the barcode, so every
                ' barcode lookup must stay above this line. Later queries use k_n_nom0 instead.
                k_n_nom.Text = k_name0.Text

                If u_v_image = "True" Then
                    ' The previous picture is detached and disposed before a new one is loaded, so
                    ' its image resource is released.
                    Dim oldImg As Image = Picx2.Image
                    Picx2.Image = Nothing
                    If oldImg IsNot Nothing Then oldImg.Dispose()
                    Dim p24 As String = DLookup("Txte_image", "kinds", "k_code ='" & Replace(k_n_nom0.Text, "'", "''") & "'")
                    If Not String.IsNullOrEmpty(p24) Then
                        Picx2.Image = Image.FromFile(DLookup2("img_path", "prop") & "\" & p24)
                    End If
                End If

                ' Cleared so the next entry is not treated as a weighed barcode unless it matches
                ' again.
                mizan_vr = False

                If ChkB1.Checked = True Then
                    Button1.PerformClick()
                End If
                chk_raseed.Text = 0
                If p_rassed = False Or u_p_cost = "3" Then
                    If u_fasl = True Then
                        ' The stock total is summed from f_in_2 for this item, unit and branch. It
                        ' is limited to the current year only when u_fasl is set.
                        chk_raseed.Text = Val(Dsum("raseed", "f_in_2", "k_code='" & Replace(k_n_nom0.Text, "'", "''") & "' and k_unit_name='" & Replace(k_unit_name0.Text, "'", "''") & "' and yr ='" & curnt_year & "' and branch_id = '" & c_Branch_Id & "'")).ToString("#.00")
                    Else
                        chk_raseed.Text = Val(Dsum("raseed", "f_in_2", "k_code='" & Replace(k_n_nom0.Text, "'", "''") & "' and k_unit_name='" & Replace(k_unit_name0.Text, "'", "''") & "' and branch_id = '" & c_Branch_Id & "'")).ToString("#.00")
                    End If
                End If



            ElseIf NZ(DLookup("k_code", "f_in", "k_unit_barcode like '%" & Replace(k_n_nom.Text, "'", "''") & "%'")) = 0 Then
                ' Unknown barcode: on Yes, the kind_in picker opens pre-filtered with the typed
                ' text. On No or Cancel, the text is selected for retyping.
                msgbox_30("صنف غير مسجل .. هل تريد تكويد صنف جديد ؟")
                If msgbox_3.DialogResult = System.Windows.Forms.DialogResult.Yes Then

                    ' Right-aligns the picker with the barcode box and places it three box heights
                    ' plus 5 pixels below the box's top.
                    kind_in.Left = (k_n_nom.Left + k_n_nom.Width) - kind_in.Width
                    kind_in.Top = k_n_nom.Top + (3 * k_n_nom.Height) + 5
                    kind_in.s1.Text = k_n_nom.Text
                    kind_in.stor_name0.Text = stor_name.Text
                    ' Tells the picker which form it was opened from.
                    kind_in.f.Text = "f_sale"
                    kind_in.fill_all_kinds()
                    kind_in.Show()
                    k_n_nom.Focus()
                ElseIf msgbox_3.DialogResult = System.Windows.Forms.DialogResult.No Then
                    k_n_nom.Focus()
                    k_n_nom.SelectAll()
                    Exit Sub
                ElseIf msgbox_3.DialogResult = System.Windows.Forms.DialogResult.Cancel Then
                    k_n_nom.Focus()
                    k_n_nom.SelectAll()
                    Exit Sub
                End If
            End If
        End If
    End Sub
    '*********************************************************
    Private Sub SimpleButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        kind_in.Show()
        kind_in.Left = (k_n_nom.Left + k_n_nom.Width) - kind_in.Width
        kind_in.Top = k_n_nom.Top + (3 * k_n_nom.Height) + 5

    End Sub
    '*********************************************************
    Private Sub k_n_nom_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles k_n_nom.KeyUp

        ' Only refreshes an already open picker as the user types. It never opens a new one here.
        If Application.OpenForms.OfType(Of kind_in).Any Then
            If k_n_nom.Text.Length > 0 Then

                kind_in.Left = (k_n_nom.Left + k_n_nom.Width) - kind_in.Width
                kind_in.Top = k_n_nom.Top + (3 * k_n_nom.Height) + 5
                kind_in.s1.Text = k_n_nom.Text
                kind_in.stor_name0.Text = stor_name.Text
                kind_in.f.Text = "f_sale"
                kind_in.fill_all_kinds()
                kind_in.Show()
                k_n_nom.Focus()
            End If
        End If

    End Sub

    Private Sub k_n_nom_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles k_n_nom.KeyPress
        ' Enter on an empty box only keeps the focus there. Lookup happens on Leave instead.
        If e.KeyChar = Chr(13) Then
            If k_n_nom.Text.Length = 0 Then
                k_n_nom.Focus()
            Else

            End If
        Else
        End If
    End Sub
    '*********************************************************
    Private Sub Button2_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button2.Click

        ' Opens the account picker filtered to customers. On OK, the code, name and tax flag are
        ' copied from sub-items 2, 3 and 4 of the first selected row.
        Dim ff As New acount_in
        ff.frms.Text = "f_sale"
        ff.ac_kind00.Text = "عميل"
        ff.s2.Text = "عميل"
        ff.s1.Text = ""
        ff.s1.Focus()

        ff.fill_all_acounts()
        ff.s1.Focus()
        If ff.ShowDialog() = DialogResult.OK Then
            Me.ac_code0.Text = ff.ListView1.SelectedItems(0).SubItems(2).Text
            Me.ac_name0.Text = ff.ListView1.SelectedItems(0).SubItems(3).Text
            Me.ac_tax.Checked = ff.ListView1.SelectedItems(0).SubItems(4).Text
            If u_am_raseed = "True" Then
                ' The prior balance is recalculated only when u_am_raseed is "True". Otherwise
                ' safi_am_0 keeps its earlier value.
                Call Me.safi_am()
            End If

        End If
        ff.Dispose()

    End Sub
    '*******************************************************************************
    Sub safi_am()
        Dim s As String = String.Empty
        ' Entries whose tot equals this invoice's label are excluded, so the invoice being edited
        ' is not counted in its own prior balance.
        Dim tt As String = "بيع" & "-" & Me.id_ky.Text
        s = s & " ac_code='" & Replace(Me.ac_code0.Text, "'", "''") & "'"
        If u_fasl = True Then
            s = s & " and yr ='" & curnt_year & "'"
        End If
        s = s & " and branch_id ='" & c_Branch_Id & "'"
        s = s & " and tot <>'" & Replace(tt, "'", "''") & "'"
        ' The balance is the sum of ac_maden minus the sum of ac_dayen. For example, 500 - 200
        ' stores 300 in safi_am_0, and am2 then adds fs_baki to it.
        Dim am00 As Double = Dsum("ac_maden", "all_hesabat3", s)
        Dim am11 As Double = Dsum("ac_dayen", "all_hesabat3", s)
        safi_am_0 = NZ(am00 - am11)
        am2.Text = safi_am_0 + Me.fs_baki.Text
    End Sub

End Class
