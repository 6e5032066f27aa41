' Drives the sale form's keyboard shortcuts, payment-method defaults, item picker, row-property
' dialog and twenty quick-item buttons. Function keys route to the form's buttons, and a picked
' item fills the entry fields. An item code reaches k_n_nom either by typing, by the picker (But7)
' or from a quick button's Tag, and the quick buttons then call leave_code. The shared forms
' kind_in and kind_prop are filled with this form's values and have f.Text set to "f_sale" before
' they are shown, then are read back after a modal OK. Grid edits recompute sf_cost and sf_reph
' from the unit cost entered in kind_prop.
Partial Public Class f_sale
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Only two payment methods change the amounts, and any other value leaves fs_madfo and fs_baki
    ''' as they are. With "نقدي", a net of fs_safi "250" gives fs_madfo "250" and fs_baki "0". With
    ''' "آجل" the two amounts are swapped.
    ''' </summary>
    Private Sub fs_pmethod_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fs_pmethod.SelectedIndexChanged
        If fs_pmethod.EditValue = "نقدي" Then
            fs_madfo.Text = fs_safi.Text
            fs_baki.Text = CStr(0)

        ElseIf fs_pmethod.EditValue = "آجل" Then
            fs_madfo.Text = CStr(0)
            fs_baki.Text = fs_safi.Text

        End If
    End Sub

    ''' <summary>
    ''' Reached by F10 through f_sale_KeyDown. sav runs before any field is reset, so it still sees
    ''' the current invoice's values.
    ''' </summary>
    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        sav()
        ' From here on the form is put into its new-invoice state: fresh date and time, the "new"
        ' markers, a cleared salesperson field and the id from maxid_sales.
        s_date.EditValue = Date.Today
        s_time.EditValue = Date.Now
        hala.Text = "new"
        hala2.Text = "جديد"
        mandop.Text = ""
        maxid_sales()

        cleartxt2()

        ' The account fields get the defaults held in nakd, nakd_t and nakd_tax, and the unit
        ' counter starts again at 0.
        ac_code0.Text = nakd
        ac_name0.Text = nakd_t
        ac_tax.Checked = nakd_tax
        unit_count.Text = CStr(0)

        ' DataSource and DataMember are set to Nothing before Rows.Clear. The DataGridView events
        ' on dg show it is a DataGridView, which rejects Rows.Clear while bound, so this order
        ' must stay.
        dg.DataSource = Nothing
        dg.DataMember = Nothing
        dg.Rows.Clear()
        unlok_b()

    End Sub
    ''' <summary>
    ''' Each function key but F4 goes through PerformClick, so it behaves exactly like its button,
    ''' and a disabled or hidden button ignores its key.
    ''' </summary>
    Private Sub f_sale_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F5 Then
            Button12.PerformClick()
        End If
        If e.KeyCode = Keys.F3 Then
            Button13.PerformClick()
        End If
        If e.KeyCode = Keys.F8 Then
            Button14.PerformClick()
        End If
        If e.KeyCode = Keys.F7 Then
            Button15.PerformClick()
        End If
        If e.KeyCode = Keys.F12 Then
            Button3.PerformClick()
        End If
        If e.KeyCode = Keys.F9 Then
            Button4.PerformClick()
        End If
        If e.KeyCode = Keys.F11 Then
            Button5.PerformClick()
        End If
        If e.KeyCode = Keys.F10 Then
            Button6.PerformClick()
        End If
        If e.KeyCode = Keys.Escape Then
            kind_in.Close()
        End If
        If e.KeyCode = Keys.F2 Then
            But7.PerformClick()
        End If

        If e.KeyCode = Keys.F6 Then
            Button8.PerformClick()

        End If
        ' F4 opens or closes the quick-item touch panel.
        If e.KeyCode = Keys.F4 Then Button11_Click(sender, e)

    End Sub
    ''' <summary>
    ''' The Down arrow opens the picker only when something has been typed, and the typed text
    ''' becomes the picker's search text through But7.
    ''' </summary>
    Private Sub k_n_nom_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles k_n_nom.KeyDown
        If e.KeyCode = Keys.Down Then
            If k_n_nom.Text.Length > 0 Then
                ' Under On Error Resume Next, an empty result list makes the Items(0) lines fail
                ' without stopping, and But7 is still clicked.
                On Error Resume Next
                kind_in.Focus()
                kind_in.ListView1.Items(0).Selected = True
                kind_in.ListView1.Items(0).Focused = True
                But7.PerformClick()

            End If
        End If
    End Sub
    ''' <summary>
    ''' Shows the code, account and unit, then the value DLast returns for that item, customer and
    ''' unit. Replace doubles each single quote so a value stays one SQL literal, for example O'Neil
    ''' becomes O''Neil.
    ''' </summary>
    Private Sub Button36_Click_2(ByVal sender As System.Object, ByVal e As System.EventArgs)
        '------------------ Get Last Price

        MsgBox(k_n_nom0.Text)
        MsgBox(ac_code0.Text)
        MsgBox(k_unit_name0.Text)
        MsgBox(DLast("oto", "sf_sale", "last_sale_for_cust", "sf_k_code='" & Replace(k_n_nom0.Text, "'", "''") & "' and ac_code='" & Replace(ac_code0.Text, "'", "''") & "' and sf_k_unit_name='" & Replace(k_unit_name0.Text, "'", "''") & "'"))

    End Sub
    ''' <summary>
    ''' Acts only on a click in the edit column of a data row, and only when a row is selected.
    ''' </summary>
    Private Sub dg_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dg.CellContentClick
        ' On Error Resume Next lets a missing or empty cell skip its assignment while the rest of
        ' the handler still runs.
        On Error Resume Next
        If dg.SelectedRows.Count > 0 Then
            If e.ColumnIndex <> edit.Index OrElse e.RowIndex < 0 Then
                Exit Sub
            End If
            kind_prop.Lbl1.Text = dg.SelectedRows(0).Cells("sf_k_name").Value
            kind_prop.serials.Text = Convert.ToString(dg.SelectedRows(0).Cells("serials").Value)
            kind_prop.shohna.Text = Convert.ToString(dg.SelectedRows(0).Cells("shohna").Value)
            kind_prop.wasf.Text = Convert.ToString(dg.SelectedRows(0).Cells("wasf").Value)
            ' kind_prop receives the per-unit cost, which is sf_cost divided by sf_count. For
            ' example, 50 / 5 shows 10.
            kind_prop.cost.Text = Val(dg.SelectedRows(0).Cells("sf_cost").Value) / Val(dg.SelectedRows(0).Cells("sf_count").Value)

            ' frm is set to "edit" before the dialog opens, but the branch below reads frm.Text
            ' after the dialog closes, so the dialog decides which path runs.
            kind_prop.frm.Text = "edit"
            kind_prop.f.Text = "f_sale"

            If kind_prop.ShowDialog = DialogResult.OK Then
                ' On the "new" path the values go to the last row (RowCount - 1), not to the
                ' selected row.
                If kind_prop.frm.Text = "new" Then
                    dg.Rows(dg.RowCount - 1).Cells("serials").Value = kind_prop.serials.Text
                    dg.Rows(dg.RowCount - 1).Cells("shohna").Value = kind_prop.shohna.Text
                    dg.Rows(dg.RowCount - 1).Cells("wasf").Value = kind_prop.wasf.Text
                    ' The cost is rewritten only when serial use is on and the entered cost is
                    ' numeric and non-zero, so an empty or zero entry keeps the row's cost.
                    If u_use_serial AndAlso IsNumeric(kind_prop.cost.Text) AndAlso kind_prop.cost.Text <> 0 Then
                        ' sf_cost is the unit cost times sf_count, and sf_reph is the line total
                        ' less that cost. For example, 12 × 5 = 60, and a total of 100 gives
                        ' sf_reph 40.
                        dg.Rows(dg.RowCount - 1).Cells("sf_cost").Value = Val(kind_prop.cost.Text) * Val(dg.Rows(dg.RowCount - 1).Cells("sf_count").Value)
                        dg.Rows(dg.RowCount - 1).Cells("sf_reph").Value = CDbl(dg.Rows(dg.RowCount - 1).Cells("sf_a_total").Value) - CDbl(dg.Rows(dg.RowCount - 1).Cells("sf_cost").Value)
                    End If
                ElseIf kind_prop.frm.Text = "edit" Then
                    dg.SelectedRows(0).Cells("serials").Value = kind_prop.serials.Text
                    dg.SelectedRows(0).Cells("shohna").Value = kind_prop.shohna.Text
                    dg.SelectedRows(0).Cells("wasf").Value = kind_prop.wasf.Text

                    ' This is the same rule as on the "new" path, applied to the selected row. For
                    ' example, a unit cost of 8 with sf_count 3 and sf_a_total 30 gives sf_cost 24
                    ' and sf_reph 6.
                    If u_use_serial AndAlso IsNumeric(kind_prop.cost.Text) AndAlso kind_prop.cost.Text <> 0 Then
                        dg.SelectedRows(0).Cells("sf_cost").Value = Val(kind_prop.cost.Text) * Val(dg.SelectedRows(0).Cells("sf_count").Value)
                        dg.SelectedRows(0).Cells("sf_reph").Value = CDbl(dg.SelectedRows(0).Cells("sf_a_total").Value) - CDbl(dg.SelectedRows(0).Cells("sf_cost").Value)
                    End If
                End If
            End If
        Else
            msgbox_f0("اختر صنف للتعديل عليه")
        End If
    End Sub
    Private Sub Button7_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MsgBox(Me.Name)
    End Sub
    ''' <summary>
    ''' A Tag of "0" marks a quick button with no barcode, and the message says so. Any other Tag is
    ''' put into k_n_nom as the item code, and leave_code processes it just as if it had been typed.
    ''' </summary>
    Private Sub btuch1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btuch1.Click
        If btuch1.Tag = "0" Then
            msgbox_f0("لم يتم تعريف رقم باركود لهذا الصنف")
        Else
            k_n_nom.Text = CStr(btuch1.Tag)
            k_n_nom.Focus()
            leave_code()
        End If
    End Sub

    ''' <summary>
    ''' Works the same way as btuch1, using btuch2's Tag.
    ''' </summary>
    Private Sub btuch2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btuch2.Click
        If btuch2.Tag = "0" Then
            msgbox_f0("لم يتم تعريف رقم باركود لهذا الصنف")

        Else
            k_n_nom.Text = CStr(btuch2.Tag)
            k_n_nom.Focus()
            leave_code()
        End If
    End Sub

    Private Sub btuch3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btuch3.Click
        If btuch3.Tag = "0" Then
            msgbox_f0("لم يتم تعريف رقم باركود لهذا الصنف")

        Else
            k_n_nom.Text = CStr(btuch3.Tag)
            k_n_nom.Focus()
            leave_code()
        End If
    End Sub

    Private Sub btuch4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btuch4.Click
        If btuch4.Tag = "0" Then
            msgbox_f0("لم يتم تعريف رقم باركود لهذا الصنف")

        Else
            k_n_nom.Text = CStr(btuch4.Tag)
            k_n_nom.Focus()
            leave_code()
        End If
    End Sub

    Private Sub btuch5_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btuch5.Click
        If btuch5.Tag = "0" Then
            msgbox_f0("لم يتم تعريف رقم باركود لهذا الصنف")

        Else
            k_n_nom.Text = CStr(btuch5.Tag)
            k_n_nom.Focus()
            leave_code()
        End If
    End Sub

    Private Sub btuch6_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btuch6.Click
        If btuch6.Tag = "0" Then
            msgbox_f0("لم يتم تعريف رقم باركود لهذا الصنف")

        Else
            k_n_nom.Text = CStr(btuch6.Tag)
            k_n_nom.Focus()
            leave_code()
        End If
    End Sub

    ''' <summary>
    ''' Works the same way as btuch1, using btuch7's Tag. The same holds for every handler up to
    ''' btuch20.
    ''' </summary>
    Private Sub btuch7_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btuch7.Click
        If btuch7.Tag = "0" Then
            msgbox_f0("لم يتم تعريف رقم باركود لهذا الصنف")

        Else
            k_n_nom.Text = CStr(btuch7.Tag)
            k_n_nom.Focus()
            leave_code()
        End If
    End Sub

    Private Sub btuch8_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btuch8.Click
        If btuch8.Tag = "0" Then
            msgbox_f0("لم يتم تعريف رقم باركود لهذا الصنف")

        Else
            k_n_nom.Text = CStr(btuch8.Tag)
            k_n_nom.Focus()
            leave_code()
        End If
    End Sub

    Private Sub btuch9_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btuch9.Click
        If btuch9.Tag = "0" Then
            msgbox_f0("لم يتم تعريف رقم باركود لهذا الصنف")

        Else
            k_n_nom.Text = CStr(btuch9.Tag)
            k_n_nom.Focus()
            leave_code()
        End If
    End Sub

    Private Sub btuch10_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btuch10.Click
        If btuch10.Tag = "0" Then
            msgbox_f0("لم يتم تعريف رقم باركود لهذا الصنف")

        Else
            k_n_nom.Text = CStr(btuch10.Tag)
            k_n_nom.Focus()
            leave_code()
        End If
    End Sub

    Private Sub btuch11_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btuch11.Click
        If btuch11.Tag = "0" Then
            msgbox_f0("لم يتم تعريف رقم باركود لهذا الصنف")

        Else
            k_n_nom.Text = CStr(btuch11.Tag)
            k_n_nom.Focus()
            leave_code()
        End If
    End Sub

    Private Sub btuch12_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btuch12.Click
        If btuch12.Tag = "0" Then
            msgbox_f0("لم يتم تعريف رقم باركود لهذا الصنف")

        Else
            k_n_nom.Text = CStr(btuch12.Tag)
            k_n_nom.Focus()
            leave_code()
        End If
    End Sub

    Private Sub btuch13_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btuch13.Click
        If btuch13.Tag = "0" Then
            msgbox_f0("لم يتم تعريف رقم باركود لهذا الصنف")

        Else
            k_n_nom.Text = CStr(btuch13.Tag)
            k_n_nom.Focus()
            leave_code()
        End If
    End Sub

    Private Sub btuch14_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btuch14.Click
        If btuch14.Tag = "0" Then
            msgbox_f0("لم يتم تعريف رقم باركود لهذا الصنف")

        Else
            k_n_nom.Text = CStr(btuch14.Tag)
            k_n_nom.Focus()
            leave_code()
        End If
    End Sub

    Private Sub btuch15_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btuch15.Click
        If btuch15.Tag = "0" Then
            msgbox_f0("لم يتم تعريف رقم باركود لهذا الصنف")

        Else
            k_n_nom.Text = CStr(btuch15.Tag)
            k_n_nom.Focus()
            leave_code()
        End If
    End Sub

    Private Sub btuch16_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btuch16.Click
        If btuch16.Tag = "0" Then
            msgbox_f0("لم يتم تعريف رقم باركود لهذا الصنف")

        Else
            k_n_nom.Text = CStr(btuch16.Tag)
            k_n_nom.Focus()
            leave_code()
        End If
    End Sub

    Private Sub btuch17_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btuch17.Click
        If btuch17.Tag = "0" Then
            msgbox_f0("لم يتم تعريف رقم باركود لهذا الصنف")

        Else
            k_n_nom.Text = CStr(btuch17.Tag)
            k_n_nom.Focus()
            leave_code()
        End If
    End Sub

    Private Sub btuch18_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btuch18.Click
        If btuch18.Tag = "0" Then
            msgbox_f0("لم يتم تعريف رقم باركود لهذا الصنف")

        Else
            k_n_nom.Text = CStr(btuch18.Tag)
            k_n_nom.Focus()
            leave_code()
        End If
    End Sub

    Private Sub btuch19_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btuch19.Click
        If btuch19.Tag = "0" Then
            msgbox_f0("لم يتم تعريف رقم باركود لهذا الصنف")

        Else
            k_n_nom.Text = CStr(btuch19.Tag)
            k_n_nom.Focus()
            leave_code()
        End If
    End Sub

    ''' <summary>
    ''' This is the last of the twenty quick buttons. Each reads only its own Tag, so giving a
    ''' button a different item is done by changing its Tag.
    ''' </summary>
    Private Sub btuch20_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btuch20.Click
        If btuch20.Tag = "0" Then
            msgbox_f0("لم يتم تعريف رقم باركود لهذا الصنف")

        Else
            k_n_nom.Text = CStr(btuch20.Tag)
            k_n_nom.Focus()
            leave_code()
        End If
    End Sub
    ''' <summary>
    ''' Sets up and places kind_in exactly as But7 does, but with Show instead of ShowDialog, so it
    ''' returns at once and keyboard focus goes back to k_n_nom.
    ''' </summary>
    Private Sub CheckButton1_CheckedChanged_2(ByVal sender As System.Object, ByVal e As System.EventArgs)
        kind_in.Left = k_n_nom.Left + k_n_nom.Width - kind_in.Width
        kind_in.Top = k_n_nom.Top + (3 * k_n_nom.Height) + 5
        kind_in.s1.Text = k_n_nom.Text
        kind_in.stor_name0.Text = stor_name.Text
        kind_in.f.Text = "f_sale"
        kind_in.fill_all_kinds()
        kind_in.Show()
        k_n_nom.Focus()

    End Sub
    Private Sub Button7_Click_2(ByVal sender As System.Object, ByVal e As System.EventArgs)

        print_invoice()

    End Sub
    ''' <summary>
    ''' Reached from But7, from F2 and from the Down arrow in k_n_nom. It fills the entry fields
    ''' from the chosen picker row but adds no grid row itself.
    ''' </summary>
    Private Sub But7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles But7.Click
        ' Under On Error Resume Next, a failing step such as an empty list or a missing image file
        ' is skipped and the method goes on.
        On Error Resume Next

        ' The picker's right edge lines up with k_n_nom's right edge, and its top sits three box
        ' heights plus 5 below. For example, Left 100, Width 200 and a picker width of 250 give
        ' 50, and Top 40 with Height 20 gives 105.
        kind_in.Left = k_n_nom.Left + k_n_nom.Width - kind_in.Width
        kind_in.Top = k_n_nom.Top + (3 * k_n_nom.Height) + 5
        kind_in.s1.Text = k_n_nom.Text
        kind_in.stor_name0.Text = stor_name.Text
        kind_in.f.Text = "f_sale"
        kind_in.fill_all_kinds()


        kind_in.Focus()

        kind_in.ListView1.Items(0).Selected = True
        kind_in.ListView1.Items(0).Focused = True

        ' Everything below reads the picker's selected row by column position: 1 is the code, 2
        ' the name, 3 the unit, 5 to 7 the three prices, 8, and 16 to 20. Changing the picker's
        ' columns means changing these indexes.
        If kind_in.ShowDialog = DialogResult.OK Then
            If kind_in.ListView1.SelectedItems.Count > 0 Then


                kind_in.oto.Text = kind_in.ListView1.SelectedItems(0).Text
                kind_in.k_code.Text = kind_in.ListView1.SelectedItems(0).SubItems(1).Text
                k_name0.Text = kind_in.ListView1.SelectedItems(0).SubItems(2).Text 'kind_name
                k_unit_name0.Text = kind_in.ListView1.SelectedItems(0).SubItems(3).Text 'kind_unit

                ' The local sale_price holds the value DLast returns for this item, customer and
                ' unit, with NZ applied. It shadows the member of the same name, which is why the
                ' price-list choice is read as Me.sale_price.
                Dim sale_price As Decimal = (NZ(DLast("oto", "sf_sale", "last_sale_for_cust", "sf_k_code='" & Replace(kind_in.k_code.Text, "'", "''") & "' and ac_code='" & Replace(ac_code0.Text, "'", "''") & "' and sf_k_unit_name='" & Replace(k_unit_name0.Text, "'", "''") & "'")))
                '------------------ Get Last Price
                If Not String.IsNullOrEmpty(ac_code0.Text) Then
                    If v_chk3 = "False" Then
                        Select Case Me.sale_price.SelectedIndex
                            Case 0
                                sale_p.Text = kind_in.ListView1.SelectedItems(0).SubItems(5).Text  'price
                            Case 1
                                sale_p.Text = kind_in.ListView1.SelectedItems(0).SubItems(6).Text  'price2
                            Case 2
                                sale_p.Text = kind_in.ListView1.SelectedItems(0).SubItems(7).Text  'price3
                        End Select
                    Else

                        If sale_price > 0 Then
                            ' The same DLast lookup is run again here, and its result is written
                            ' directly as text.
                            sale_p.Text = NZ(DLast("oto", "sf_sale", "last_sale_for_cust", "sf_k_code='" & Replace(kind_in.k_code.Text, "'", "''") & "' and ac_code='" & Replace(ac_code0.Text, "'", "''") & "' and sf_k_unit_name='" & Replace(k_unit_name0.Text, "'", "''") & "'"))
                        ElseIf sale_price = 0 Then
                            Select Case Me.sale_price.SelectedIndex
                                Case 0
                                    sale_p.Text = kind_in.ListView1.SelectedItems(0).SubItems(5).Text  'price
                                Case 1
                                    sale_p.Text = kind_in.ListView1.SelectedItems(0).SubItems(6).Text 'price2
                                Case 2
                                    sale_p.Text = kind_in.ListView1.SelectedItems(0).SubItems(7).Text 'price3
                            End Select
                        End If
                    End If
                Else
                    Select Case Me.sale_price.SelectedIndex
                        Case 0
                            sale_p.Text = kind_in.ListView1.SelectedItems(0).SubItems(5).Text  'price
                        Case 1
                            sale_p.Text = kind_in.ListView1.SelectedItems(0).SubItems(6).Text  'price2
                        Case 2
                            sale_p.Text = kind_in.ListView1.SelectedItems(0).SubItems(7).Text  'price3
                    End Select
                End If

                k_khasm0.Text = kind_in.ListView1.SelectedItems(0).SubItems(8).Text 'sale_taf6od
                ' tot0 joins the code and the unit, for example "A12-box". k_n_nom shows the item
                ' name while k_n_nom0 keeps the code, and the later lookups use k_n_nom0.
                tot0.Text = kind_in.k_code.Text & "-" + kind_in.ListView1.SelectedItems(0).SubItems(3).Text
                k_khasm0_c.Text = "0"
                k_n_nom.Text = kind_in.ListView1.SelectedItems(0).SubItems(2).Text
                k_n_nom0.Text = kind_in.k_code.Text
                ' The check boxes are set from column text, so those columns must hold text that
                ' converts to Boolean, such as "True" or "False".
                k_tax.Checked = kind_in.ListView1.SelectedItems(0).SubItems(16).Text
                k_tax_valu.Text = kind_in.ListView1.SelectedItems(0).SubItems(17).Text
                k_nosale.Checked = kind_in.ListView1.SelectedItems(0).SubItems(18).Text
                kham01.Text = kind_in.ListView1.SelectedItems(0).SubItems(19).Text
                kham02.Checked = kind_in.ListView1.SelectedItems(0).SubItems(20).Text

                ' chk_raseed is reset to 0 first, so it reads 0 whenever the stock sum below is
                ' not run.
                chk_raseed.Text = CStr(0)
                ' Stock is summed only when p_rassed is False or u_p_cost is "3". With u_fasl, the
                ' sum is also limited to curnt_year. The "#.00" format turns 12.5 into "12.50" and
                ' 0 into ".00".
                If p_rassed = CBool("False") Or u_p_cost = "3" Then
                    If u_fasl = CBool("True") Then
                        '--raseed S
                        chk_raseed.Text = Val(Dsum("raseed", "f_in_2", "k_code='" & Replace(k_n_nom0.Text, "'", "''") & "' and k_unit_name='" & Replace(k_unit_name0.Text, "'", "''") & "' and yr ='" & curnt_year & "' and branch_id = '" & c_Branch_Id & "'")).ToString("#.00")
                        '--raseed E
                    Else
                        '--raseed S
                        chk_raseed.Text = Val(Dsum("raseed", "f_in_2", "k_code='" & Replace(k_n_nom0.Text, "'", "''") & "' and k_unit_name='" & Replace(k_unit_name0.Text, "'", "''") & "' and branch_id = '" & c_Branch_Id & "'")).ToString("#.00")
                        '--raseed E
                    End If
                End If
                If u_v_image = "True" Then
                    ' The previous image is disposed before the next one is loaded, so each pick
                    ' releases the picture it replaces. An empty file name leaves the box cleared.
                    If Picx2.Image IsNot Nothing Then Picx2.Image.Dispose()
                    Picx2.Image = Nothing
                    Dim kpic1 As String = DLookup("Txte_image", "kinds", "k_code ='" & Replace(k_n_nom0.Text, "'", "''") & "'")
                    If Not String.IsNullOrEmpty(kpic1) Then
                        Picx2.Image = System.Drawing.Image.FromFile(DLookup2("img_path", "prop") & "\" & kpic1)
                    End If
                End If
                ' Focus moves to the count box for entry. When ChkB1 is checked, Button1 is
                ' clicked at once and focus returns to k_n_nom for the next code.
                countt.Focus()
                If ChkB1.Checked = True Then
                    Button1.PerformClick()
                    k_n_nom.Focus()
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Reached by F11. c_print is given u_print_count's value before print_out is called.
    ''' </summary>
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        c_print = u_print_count
        print_out()
    End Sub


End Class
