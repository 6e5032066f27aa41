Partial Public Class f_re_purch
    Inherits System.Windows.Forms.Form

    Public Shared Function gerTotal(ByVal dg As DataGridView, ByVal c As Int32) As Decimal
        Return f_purch.gerTotal(dg, c)
    End Function

    Sub sum_all_invoice()
        unit_count.Text = Val(gerTotal(dg, 5))
        fs_total.Text = (Val(gerTotal(dg, 7)) - Val(gerTotal(dg, 9))).ToString("#.00")
        fs_safi.Text = (Val(fs_total.Text) - Val(NZ(fs_khasm_c.Text))).ToString("#.00")
        f_tax.Text = Val(gerTotal(dg, 11)).ToString("#.00")
        TotalAmount.Text = (Val(gerTotal(dg, 12)) - Val(NZ(fs_khasm_c.Text))).ToString("#.00")
        fs_safi_a.Text = Val(TotalAmount.Text).ToString("#.00")
        fs_reph.Text = (Val(gerTotal(dg, 14)) - Val(NZ(fs_khasm_c.Text))).ToString("#.00")
        If fs_pmethod.EditValue = "نقدي" Then
            fs_madfo.Text = 0
            fs_baki.Text = Val(NZ(fs_safi_a.Text) - NZ(fs_madfo.Text)).ToString("#.00")
        ElseIf fs_pmethod.EditValue = "آجل" Then
            fs_baki.Text = Val(NZ(fs_safi_a.Text) - NZ(fs_madfo.Text)).ToString("#.00")
        End If
        fs_tak.Text = Val(gerTotal(dg, 13))
    End Sub

    ''' <summary>
    ''' Adds the picked item: into dg for a new return, into the bound sub_re_purch table when an
    ''' existing return is edited. Discount from the percent, tax by item and supplier, cost by
    ''' u_p_cost.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        If k_n_nom0.Text.Length = 0 Then
            msgbox_f0("  يرجى اختيار الصنف من قائمةالأصناف عن طريق  الضغط من لوحة المفاتيح على سهم لأسفل أو علامة المنظار على الشاشة")
            k_n_nom.Focus()
            Exit Sub
        End If
        k_khasm0_c.Text = (Val(countt.Text) * Val(sale_p.Text) * Val(k_khasm0.Text) / 100).ToString("#.00")
        Dim a_total As Double = Val(countt.Text) * Val(sale_p.Text) - Val(k_khasm0_c.Text)
        Dim tax As Double = 0
        If tax_ok0 = True And ac_tax.Checked = False And k_tax.Checked = True Then tax = Math.Round(a_total * Val(k_tax_valu.Text) / 100, 2)
        Dim k As String = k_n_nom0.Text, u As String = k_unit_name0.Text
        Dim cost As Double = 0
        Select Case u_p_cost
            Case "1"
                cost = NZ(DLookup("k_uint_puy", "f_in", "k_code=@p0 and k_unit_name=@p1", k, u))
            Case "2"
                cost = NZ(DLast("oto", "sf_cost", "sub_purch", "sf_k_code=@p0 and sf_k_unit_name=@p1", k, u))
            Case "3"
                cost = Math.Round(NZ(DLookup("av", "purch_av", "sf_k_code=@p0 and sf_k_unit_name=@p1", k, u)), 2)
        End Select
        cost = cost * Val(countt.Text)
        Dim names() As String = {"sf_k_code", "sf_k_name", "sf_k_unit_name", "sf_raseed", "sf_count", "sf_sale", "sf_b_total", "sf_khasm_p", "sf_khasm_c", "sf_a_total", "sf_tax", "sf_total", "sf_cost", "sf_reph", "serials", "shohna", "tot", "fs_code1", "wasf", "model"}
        Dim vals() As Object = {k_n_nom0.Text, k_name0.Text, k_unit_name0.Text, 0, Val(countt.Text), Val(sale_p.Text), Val(countt.Text) * Val(sale_p.Text), Val(k_khasm0.Text), Val(k_khasm0_c.Text), a_total, tax, a_total + tax, cost, a_total - cost, "", "", tot0.Text, fs_code.Text,
            NZ(DLookup("wasf", "kinds", "k_code=@p0", k)), NZ(DLookup("model", "kinds", "k_code=@p0", k))}
        Select Case hala.Text
            Case "new"
                dg.Rows.Add()
                Dim r As DataGridViewRow = dg.Rows(dg.Rows.Count - 1)
                r.Cells("s").Value = dg.RowCount
                For i As Integer = 0 To names.Length - 1
                    r.Cells(names(i)).Value = vals(i)
                Next
                r.Cells("setu").Value = "new"
            Case "edit"
                Dim myRow As DataRow = DSet2.Tables("sub_re_purch").NewRow()
                myRow("id_ky") = id_ky.Text
                For i As Integer = 0 To names.Length - 1
                    myRow(names(i).Replace("fs_code1", "fs_code")) = vals(i)
                Next
                DSet2.Tables("sub_re_purch").Rows.Add(myRow)
                For w As Integer = 0 To dg.RowCount - 1
                    dg.Rows(w).Cells(0).Value = w + 1
                Next
            Case Else
                Exit Sub
        End Select
        cleartxt()
        sum_all_invoice()
        kind_in.Close()
        dg.ClearSelection()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Dim acounts = New acount_in
        acounts.frms.Text = "f_re_purch"
        acounts.ac_kind00.Text = "مورد"
        acounts.s2.Text = "مورد"
        acounts.s1.Text = ""
        acounts.fill_all_acounts()
        acounts.s1.Focus()
        If acounts.ShowDialog = DialogResult.OK Then
            ac_code0.Text = acounts.ListView1.SelectedItems(0).SubItems(2).Text
            ac_name0.Text = acounts.ListView1.SelectedItems(0).SubItems(3).Text
            ac_tax.Checked = acounts.ListView1.SelectedItems(0).SubItems(4).Text
        End If
    End Sub

    ''' <summary>Shows or hides the touch panel; its twenty buttons take the items marked touch 1..20.</summary>
    Private Sub Button11_Click(sender As Object, e As EventArgs) Handles Button11.Click
        If Split1.Panel2Collapsed = True Then
            Split1.Panel2Collapsed = False
            If String.IsNullOrEmpty(btuch1.Tag) Then
                For i As Integer = 1 To 20
                    Dim b As Button = CType(Controls.Find("btuch" & i, True)(0), Button)
                    b.Tag = NZ(DLookup("k_unit_barcode", "kinds_units", "touch=@p0", CStr(i)))
                    If b.Tag <> "0" Then b.Text = DLookup("k_name", "f_in", "k_unit_barcode=@p0", b.Tag)
                Next
            End If
        Else
            Split1.Panel2Collapsed = True
        End If
        Split1.SplitterDistance = Val(Split1.Height) - 145
    End Sub

    Private Sub Button14_Click(sender As Object, e As EventArgs) Handles Button14.Click
        If dg.SelectedRows.Count > 0 Then
            If dg.DataSource Is Nothing Then dg.Rows.Remove(dg.SelectedRows(0)) Else CType(dg.SelectedRows(0).DataBoundItem, DataRowView).Delete()
            sum_all_invoice()
            dg.ClearSelection()
        Else
            msgbox_f0("اختر صنف لحذفه")
        End If
    End Sub

    Private Sub k_n_nom_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles k_n_nom.Leave
        leave_code()
    End Sub

    ''' <summary>
    ''' A typed or scanned code: text must be picked from the list; numbers of 8 digits or more are
    ''' looked up as a unit barcode, and an unknown one offers the item list.
    ''' </summary>
    Sub leave_code()
        kind_in.Close()
        If Not IsNumeric(k_n_nom.Text) And k_n_nom0.Text.Length = 0 And k_n_nom.Text.Length <> 0 Then
            k_n_nom.Focus()
        ElseIf IsNumeric(k_n_nom.Text) And k_n_nom0.Text.Length = 0 And k_n_nom.Text.Length < 8 Then
            k_n_nom.Focus()
        ElseIf IsNumeric(k_n_nom.Text) And k_n_nom.Text.Length >= 8 Then
            Dim crit As String = "k_unit_barcode like '%' + @p0 + '%'", b As String = k_n_nom.Text
            If CStr(NZ(DLookup("k_code", "f_in", crit, b))) <> "0" Then
                k_n_nom0.Text = DLookup("k_code", "f_in", crit, b)
                k_name0.Text = DLookup("k_name", "f_in", crit, b)
                k_unit_name0.Text = DLookup("k_unit_name", "f_in", crit, b)
                sale_p.Text = 0
                k_khasm0.Text = 0
                k_tax.Checked = True
                k_tax_valu.Text = DLookup("k_tax_valu", "f_in", "k_code=@p0", k_n_nom0.Text)
                k_khasm0_c.Text = 0
                tot0.Text = k_n_nom0.Text & "-" & k_unit_name0.Text
                k_n_nom.Text = k_name0.Text
            Else
                msgbox_30("صنف غير مسجل .. هل تريد تكويد صنف جديد ؟")
                If msgbox_3.DialogResult = Windows.Forms.DialogResult.Yes Then
                    kind_in.Left = k_n_nom.Left + k_n_nom.Width - kind_in.Width
                    kind_in.Top = k_n_nom.Top + 3 * k_n_nom.Height + 5
                    kind_in.s1.Text = k_n_nom.Text
                    kind_in.stor_name0.Text = stor_name.Text
                    kind_in.f.Text = "f_re_purch"
                    kind_in.fill_all_kinds()
                    kind_in.Show()
                    k_n_nom.Focus()
                Else
                    k_n_nom.Focus()
                    k_n_nom.SelectAll()
                End If
            End If
        End If
    End Sub

    Private Sub k_n_nom_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles k_n_nom.KeyUp
        If Application.OpenForms.OfType(Of kind_in).Any Then
            If k_n_nom.Text.Length > 0 Then
                kind_in.Left = k_n_nom.Left + k_n_nom.Width - kind_in.Width
                kind_in.Top = k_n_nom.Top + 3 * k_n_nom.Height + 5
                kind_in.s1.Text = k_n_nom.Text
                kind_in.stor_name0.Text = stor_name.Text
                kind_in.f.Text = "f_re_purch"
                kind_in.fill_all_kinds()
                kind_in.Show()
                k_n_nom.Focus()
            End If
        End If
    End Sub

    Private Sub k_n_nom_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles k_n_nom.KeyPress
        If e.KeyChar = ChrW(Keys.Enter) Then
            If k_n_nom.Text.Length = 0 Then
                k_n_nom.Focus()
            End If
        End If
    End Sub

End Class
