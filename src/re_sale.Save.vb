Partial Public Class re_sale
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
    ''' Saves the return: "new" gets the next number and id_ky, then inserts re_sale and the grid
    ''' lines into sub_re_sale; "edit" updates re_sale and saves DSet2's lines; "view" does nothing.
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
        If f_sale.sav_head(Me, "re_sale", New Dictionary(Of String, Object)) Then
            If hala.Text = "new" Then
                f_sale.in_sub_fatora(dg, "sub_re_sale", fs_code.Text, id_ky.Text, False)
            Else
                Button36_Click_1(Nothing, Nothing)
            End If
        End If
    End Sub
End Class
