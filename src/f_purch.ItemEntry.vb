Partial Public Class f_purch
    Inherits System.Windows.Forms.Form


    Sub sum_all_invoice()
        unit_count.Text = Val(gerTotal(dg, 5)) 'الكمية
        fs_total.Text = (Val(gerTotal(dg, 7)) - Val(gerTotal(dg, 9))).ToString("#.00")
        fs_safi.Text = (Val(fs_total.Text) - Val(NZ(fs_khasm_c.Text))).ToString("#.00")

        ''''''''''''''''''خلاصة الفاتورة
        f_tax.Text = Val(gerTotal(dg, 11)).ToString("#.00") 'ضريبة القيمة المضافة
        TotalAmount.Text = (Val(gerTotal(dg, 12)) - Val(NZ(fs_khasm_c.Text))).ToString("#.00") '"المبلغ الاجمالي" مجموع عمود 
        fs_safi_a.Text = Val(TotalAmount.Text).ToString("#.00")
        fs_reph.Text = (Val(gerTotal(dg, 14)) - Val(NZ(fs_khasm_c.Text))).ToString("#.00") '  عمود الربح مجموع 
        If fs_pmethod.EditValue = "نقدي" Then
            fs_madfo.Text = 0
            fs_baki.Text = Val(NZ(fs_safi_a.Text) - NZ(fs_madfo.Text)).ToString("#.00")
        ElseIf fs_pmethod.EditValue = "آجل" Then
            fs_baki.Text = Val(NZ(fs_safi_a.Text) - NZ(fs_madfo.Text)).ToString("#.00")
        End If

        fs_tak.Text = Val(gerTotal(dg, 13)) 'عدد التكيكات
    End Sub
    Public Shared Function checkGrid(ByVal s As String, ByVal dg As DataGridView, ByVal c As Int16) As Integer
        Dim INT_TEM = New Int16
        INT_TEM = -1 ' to remain -1 when item is not found
        For ALI As Int16 = 0 To dg.RowCount - 1
            If s.ToUpper = dg.Item(c, ALI).Value.ToString.ToUpper Then
                INT_TEM = ALI
                Exit For
            End If
        Next
        Return INT_TEM
    End Function
    Public Shared Function gerTotal(ByVal dg As DataGridView, ByVal c As Int32) As Decimal
        Dim INT_TEM = New Decimal
        For ALI As Int16 = 0 To dg.RowCount - 1
            INT_TEM += Val(dg.Item(c, ALI).Value)
        Next
        Return INT_TEM
    End Function
    Public Shared Function gerTotal_tax(ByVal dg As DataGridView, ByVal c As Int32, ByVal w As Int32) As Decimal
        Dim INT_TEM = New Decimal
        For ALI As Int16 = 0 To dg.RowCount - 1
            If Val(dg.Item(w, ALI).Value) > 0 Then
                INT_TEM += Val(dg.Item(c, ALI).Value)
            Else
                INT_TEM += 0
            End If
        Next
        Return INT_TEM
    End Function

    ''''''''''''''''''''''''''''''''''''kind_in
    Private Sub k_n_nom_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles k_n_nom.Leave
        leave_code()
    End Sub
    Sub leave_code()
        kind_in.Close()

        If Not IsNumeric(k_n_nom.Text) And k_n_nom0.Text.Length = 0 And k_n_nom.Text.Length <> 0 Then
            k_n_nom.Focus()
        ElseIf IsNumeric(k_n_nom.Text) And k_n_nom0.Text.Length = 0 And k_n_nom.Text.Length < 8 Then
            k_n_nom.Focus()

        ElseIf IsNumeric(k_n_nom.Text) And k_n_nom.Text.Length >= 8 Then
            If CStr(NZ(DLookup("k_code", "f_in", "k_unit_barcode like '%" & k_n_nom.Text & "%'"))) <> "0" Then
                k_n_nom0.Text = DLookup("k_code", "f_in", "k_unit_barcode like '%" & k_n_nom.Text & "%'")
                k_name0.Text = DLookup("k_name", "f_in", "k_unit_barcode like '%" & k_n_nom.Text & "%'")
                k_unit_name0.Text = DLookup("k_unit_name", "f_in", "k_unit_barcode like '%" & k_n_nom.Text & "%'")
                sale_p.Text = 0
                k_khasm0.Text = 0
                k_tax.Checked = True
                k_tax_valu.Text = DLookup("k_tax_valu", "f_in", "k_code=@p0", k_n_nom0.Text)
                k_khasm0_c.Text = 0
                tot0.Text = k_n_nom0.Text & "-" & k_unit_name0.Text

                k_n_nom.Text = k_name0.Text
                chk_tax()
            ElseIf NZ(DLookup("k_code", "f_in", "k_unit_barcode like '%" & k_n_nom.Text & "%'")) = 0 Then
                msgbox_30("صنف غير مسجل .. هل تريد تكويد صنف جديد ؟")
                If msgbox_3.DialogResult = Windows.Forms.DialogResult.Yes Then
                    kind_in.Left = Me.k_n_nom.Left + Me.k_n_nom.Width - kind_in.Width
                    kind_in.Top = Me.k_n_nom.Top + 3 * k_n_nom.Height + 5
                    kind_in.s1.Text = k_n_nom.Text
                    kind_in.stor_name0.Text = stor_name.Text
                    kind_in.f.Text = "f_purch"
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
    Sub chk_tax()
        If GlobalVariables.tax_ok0 = True Then
            If ac_tax.Checked = False Then
                If k_tax.Checked = True Then
                    pu_tax.Text = Math.Round((CountT.Text * (sale_p.Text - pu_k.Text)) * k_tax_valu.Text / 100, 2, MidpointRounding.AwayFromZero)
                Else
                    pu_tax.Text = 0
                End If
            ElseIf ac_tax.Checked = True Then
                pu_tax.Text = 0
            End If
        Else

            pu_tax.Text = 0

        End If
    End Sub

    Private Sub SimpleButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        kind_in.Show()
        kind_in.Left = Me.k_n_nom.Left + Me.k_n_nom.Width - kind_in.Width
        kind_in.Top = Me.k_n_nom.Top + 3 * k_n_nom.Height + 5
    End Sub


    Private Sub k_n_nom_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles k_n_nom.KeyUp
        If Application.OpenForms.OfType(Of kind_in).Any Then

            If k_n_nom.Text.Length > 0 Then
                kind_in.Left = Me.k_n_nom.Left + Me.k_n_nom.Width - kind_in.Width
                kind_in.Top = Me.k_n_nom.Top + 3 * k_n_nom.Height + 5
                kind_in.s1.Text = k_n_nom.Text
                kind_in.stor_name0.Text = stor_name.Text
                kind_in.f.Text = "f_purch"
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
    ''''''''''''''''''''''''''''''''''

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim acounts = New acount_in
        acounts.frms.Text = "f_purch"
        acounts.ac_kind00.Text = "مورد"
        acounts.s2.Text = "مورد"

        acounts.s1.Text = ""
        acounts.s1.Focus()

        acounts.fill_all_acounts()
        acounts.s1.Focus()
        If acounts.ShowDialog = DialogResult.OK Then
            ac_code0.Text = acounts.ListView1.SelectedItems(0).SubItems(2).Text
            ac_name0.Text = acounts.ListView1.SelectedItems(0).SubItems(3).Text
            ac_tax.Checked = acounts.ListView1.SelectedItems(0).SubItems(4).Text
        End If
    End Sub

    Private Sub Button11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button11.Click
        If Me.Split1.Panel2Collapsed = True Then
            Me.Split1.Panel2Collapsed = False
            '''''''''''''''''''''''
            If String.IsNullOrEmpty(btuch1.Tag) Then
                btuch1.Tag = NZ(DLookup("k_unit_barcode", "kinds_units", "touch='1'"))
                If btuch1.Tag <> "0" Then btuch1.Text = DLookup("k_name", "f_in", "k_unit_barcode='" & btuch1.Tag & "'")
                btuch2.Tag = NZ(DLookup("k_unit_barcode", "kinds_units", "touch='2'"))
                If btuch2.Tag <> "0" Then btuch2.Text = DLookup("k_name", "f_in", "k_unit_barcode='" & btuch2.Tag & "'")
                btuch3.Tag = NZ(DLookup("k_unit_barcode", "kinds_units", "touch='3'"))
                If btuch3.Tag <> "0" Then btuch3.Text = DLookup("k_name", "f_in", "k_unit_barcode='" & btuch3.Tag & "'")
                btuch4.Tag = NZ(DLookup("k_unit_barcode", "kinds_units", "touch='4'"))
                If btuch4.Tag <> "0" Then btuch4.Text = DLookup("k_name", "f_in", "k_unit_barcode='" & btuch4.Tag & "'")
                btuch5.Tag = NZ(DLookup("k_unit_barcode", "kinds_units", "touch='5'"))
                If btuch5.Tag <> "0" Then btuch5.Text = DLookup("k_name", "f_in", "k_unit_barcode='" & btuch5.Tag & "'")
                btuch6.Tag = NZ(DLookup("k_unit_barcode", "kinds_units", "touch='6'"))
                If btuch6.Tag <> "0" Then btuch6.Text = DLookup("k_name", "f_in", "k_unit_barcode='" & btuch6.Tag & "'")

                btuch7.Tag = NZ(DLookup("k_unit_barcode", "kinds_units", "touch='7'"))
                If btuch7.Tag <> "0" Then btuch7.Text = DLookup("k_name", "f_in", "k_unit_barcode='" & btuch7.Tag & "'")
                btuch8.Tag = NZ(DLookup("k_unit_barcode", "kinds_units", "touch='8'"))
                If btuch8.Tag <> "0" Then btuch8.Text = DLookup("k_name", "f_in", "k_unit_barcode='" & btuch8.Tag & "'")
                btuch9.Tag = NZ(DLookup("k_unit_barcode", "kinds_units", "touch='9'"))
                If btuch9.Tag <> "0" Then btuch9.Text = DLookup("k_name", "f_in", "k_unit_barcode='" & btuch9.Tag & "'")
                btuch10.Tag = NZ(DLookup("k_unit_barcode", "kinds_units", "touch='10'"))
                If btuch10.Tag <> "0" Then btuch10.Text = DLookup("k_name", "f_in", "k_unit_barcode='" & btuch10.Tag & "'")

                btuch11.Tag = NZ(DLookup("k_unit_barcode", "kinds_units", "touch='11'"))
                If btuch11.Tag <> "0" Then btuch11.Text = DLookup("k_name", "f_in", "k_unit_barcode='" & btuch11.Tag & "'")
                btuch12.Tag = NZ(DLookup("k_unit_barcode", "kinds_units", "touch='12'"))
                If btuch12.Tag <> "0" Then btuch12.Text = DLookup("k_name", "f_in", "k_unit_barcode='" & btuch12.Tag & "'")
                btuch13.Tag = NZ(DLookup("k_unit_barcode", "kinds_units", "touch='13'"))
                If btuch13.Tag <> "0" Then btuch13.Text = DLookup("k_name", "f_in", "k_unit_barcode='" & btuch13.Tag & "'")
                btuch14.Tag = NZ(DLookup("k_unit_barcode", "kinds_units", "touch='14'"))
                If btuch14.Tag <> "0" Then btuch14.Text = DLookup("k_name", "f_in", "k_unit_barcode='" & btuch14.Tag & "'")
                btuch15.Tag = NZ(DLookup("k_unit_barcode", "kinds_units", "touch='15'"))
                If btuch15.Tag <> "0" Then btuch15.Text = DLookup("k_name", "f_in", "k_unit_barcode='" & btuch15.Tag & "'")
                btuch16.Tag = NZ(DLookup("k_unit_barcode", "kinds_units", "touch='16'"))
                If btuch16.Tag <> "0" Then btuch16.Text = DLookup("k_name", "f_in", "k_unit_barcode='" & btuch16.Tag & "'")
                btuch17.Tag = NZ(DLookup("k_unit_barcode", "kinds_units", "touch='17'"))
                If btuch17.Tag <> "0" Then btuch17.Text = DLookup("k_name", "f_in", "k_unit_barcode='" & btuch17.Tag & "'")
                btuch18.Tag = NZ(DLookup("k_unit_barcode", "kinds_units", "touch='18'"))
                If btuch18.Tag <> "0" Then btuch18.Text = DLookup("k_name", "f_in", "k_unit_barcode='" & btuch18.Tag & "'")
                btuch19.Tag = NZ(DLookup("k_unit_barcode", "kinds_units", "touch='19'"))
                If btuch19.Tag <> "0" Then btuch19.Text = DLookup("k_name", "f_in", "k_unit_barcode='" & btuch19.Tag & "'")
                btuch20.Tag = NZ(DLookup("k_unit_barcode", "kinds_units", "touch='20'"))
                If btuch20.Tag <> "0" Then btuch20.Text = DLookup("k_name", "f_in", "k_unit_barcode='" & btuch20.Tag & "'")

            End If
            '''''''''''''''''''''''''''''''''''''''''''
            Split1.SplitterDistance = Val(Split1.Height) - 145
        Else
            If Me.Split1.Panel2Collapsed = False Then
                Me.Split1.Panel2Collapsed = True
                Split1.SplitterDistance = Val(Split1.Height) - 145
            End If
        End If
    End Sub

    Private Sub Button14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button14.Click

        If dg.SelectedRows.Count > 0 Then
            If dg.DataSource Is Nothing Then dg.Rows.Remove(dg.SelectedRows(0)) Else CType(dg.SelectedRows(0).DataBoundItem, DataRowView).Delete()
            resun_count()
            dg.ClearSelection()
        Else
            msgbox_f0("اختر صنف لحذفه")

        End If
    End Sub

End Class
