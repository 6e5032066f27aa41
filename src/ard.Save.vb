Partial Public Class ard
    Inherits System.Windows.Forms.Form

    Private Sub Button14_Click(sender As Object, e As EventArgs) Handles Button14.Click
        If dg.SelectedRows.Count > 0 Then
            If dg.DataSource Is Nothing Then dg.Rows.Remove(dg.SelectedRows(0)) Else CType(dg.SelectedRows(0).DataBoundItem, DataRowView).Delete()
            For i As Integer = 0 To dg.RowCount - 1
                dg.Rows(i).Cells(0).Value = i + 1
            Next
            sum_all_invoice()
            dg.ClearSelection()
        Else
            msgbox_f0("اختر صنف لحذفه")
        End If
    End Sub

    ''' <summary>The quote totals from the grid columns, as Button1 computes them after a line.</summary>
    Sub sum_all_invoice()
        unit_count.Text = Val(gerTotal(dg, 5))
        fs_total.Text = (Val(gerTotal(dg, 7)) - Val(gerTotal(dg, 9))).ToString("#.00")
        fs_safi.Text = (Val(fs_total.Text) - Val(NZ(fs_khasm_c.Text))).ToString("#.00")
        f_tax.Text = (Val(gerTotal(dg, 11))).ToString("#.00")
        TotalAmount.Text = (Val(gerTotal(dg, 12)) - Val(NZ(fs_khasm_c.Text))).ToString("#.00")
        fs_safi_a.Text = Val(TotalAmount.Text).ToString("#.00")
        fs_reph.Text = (Val(gerTotal(dg, 14)) - Val(NZ(fs_khasm_c.Text))).ToString("#.00")
        If fs_pmethod.EditValue = "نقدي" Then fs_madfo.Text = 0
        fs_baki.Text = Val(NZ(fs_safi_a.Text) - NZ(fs_madfo.Text)).ToString("#.00")
        fs_tak.Text = Val(gerTotal(dg, 13))
    End Sub

    Private Sub Button15_Click(sender As Object, e As EventArgs) Handles Button15.Click
        If dg.SelectedRows.Count > 0 Then
            kind_prop.Lbl1.Text = dg.SelectedRows(0).Cells("sf_k_name").Value & ""
            kind_prop.serials.Text = dg.SelectedRows(0).Cells("serials").Value & ""
            kind_prop.shohna.Text = dg.SelectedRows(0).Cells("shohna").Value & ""
            kind_prop.wasf.Text = dg.SelectedRows(0).Cells("wasf").Value & ""
            kind_prop.frm.Text = "edit"
            kind_prop.f.Text = "ard"
            If kind_prop.ShowDialog() = DialogResult.OK Then
                dg.SelectedRows(0).Cells("serials").Value = kind_prop.serials.Text
                dg.SelectedRows(0).Cells("shohna").Value = kind_prop.shohna.Text
                dg.SelectedRows(0).Cells("wasf").Value = kind_prop.wasf.Text
            End If
        Else
            msgbox_f0("اختر صنف للتعديل عليه")
        End If
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        If dg.RowCount = 0 Then
            msgbox_f0("لا يمكن حفظ فاتورة لا تحتوي على أصناف")
            Exit Sub
        End If
        sav()
        lok_b()
        hala.Text = "view"
        hala2.Text = "عرض"
    End Sub

    ''' <summary>
    ''' Saves the quote: "new" gets the next number and id_ky, then inserts ard and the grid lines
    ''' into sub_ard; "edit" updates ard and saves DSet2's lines; "view" does nothing.
    ''' </summary>
    Sub sav()
        If dg.RowCount = 0 Then
            msgbox_f0("لا يمكن حفظ فاتورة لا تحتوي على أصناف")
            Return
        End If
        If hala.Text = "new" Then
            maxid_sales()
            id_ky.Text = fs_code.Text & "-1-" & Year(s_date.EditValue)
        ElseIf hala.Text <> "edit" Then
            Return
        End If
        If f_sale.sav_head(Me, "ard", New Dictionary(Of String, Object) From {{"hagz", hagz.Checked}}) Then
            If hala.Text = "new" Then
                f_sale.in_sub_fatora(dg, "sub_ard", fs_code.Text, id_ky.Text, False)
            Else
                Button36_Click_1(Nothing, Nothing)
            End If
        End If
    End Sub
End Class
