Imports System.Data.SqlClient

''' <summary>New or edited store (stors); props fills hala, oto and the fields, and its lists are refreshed on save.</summary>
Public Class ad_stor

    Private Sub ad_stor_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        ComboBoxData_non(default_box, "acounts", "ac_name", "ac_kind='صندوق'", "ac_name")
        default_sale.Items.Add(DLookup2("lbl_sale1", "prop"))
        default_sale.Items.Add(DLookup2("lbl_sale2", "prop"))
        default_sale.Items.Add(DLookup2("lbl_sale3", "prop"))
    End Sub

    Private Sub Button1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button1.Click
        If String.IsNullOrEmpty(stor_name.Text) Or Not IsNumeric(stor_id.Text) Then
            msgbox_f0("يرجى كتابة رقم واسم المخزن")
            Exit Sub
        End If
        Try
            Dim cmd As New SqlCommand("", Conn)
            If hala.Text = "new" Then
                cmd.CommandText = "INSERT INTO stors (stor_id,stor_name,AccID,default_box,default_sale) VALUES (@stor_id,@stor_name,@AccID,@default_box,@default_sale)"
            Else
                cmd.CommandText = "UPDATE stors SET stor_id=@stor_id,stor_name=@stor_name,AccID=@AccID,default_box=@default_box,default_sale=@default_sale WHERE oto=@oto"
                cmd.Parameters.Add("@oto", SqlDbType.Int).Value = oto.Text
            End If
            cmd.Parameters.Add("@stor_id", SqlDbType.Int).Value = stor_id.Text
            cmd.Parameters.Add("@stor_name", SqlDbType.NVarChar).Value = stor_name.Text
            cmd.Parameters.Add("@AccID", SqlDbType.NVarChar).Value = AccID.Text
            cmd.Parameters.Add("@default_box", SqlDbType.NVarChar).Value = default_box.Text
            cmd.Parameters.Add("@default_sale", SqlDbType.NVarChar).Value = default_sale.Text
            Conn.Open()
            cmd.ExecuteNonQuery()
            Conn.Close()
            props.stors_list_fill()
            ' The new store is the last row of stors_list: add_s_to_k gives it its opening-balance rows.
            If hala.Text = "new" Then props.add_s_to_k()
            msgbox_f0("تم الحفظ  بنجاح ")
            Me.Close()
        Catch ex As Exception
            msgbox_f0("حدث خطأ غير معروف أثناء تخزين البيانات يرجى التدقيق والمحاوله مره أخرى ")
            Conn.Close()
        End Try
    End Sub

    Private Sub Button2_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button2.Click
        Me.Close()
    End Sub
End Class
