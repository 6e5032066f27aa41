Imports System.Data.SqlClient

''' <summary>New or edited cash box (acounts with ac_kind 'صندوق'); props fills hala, oto, ac_code and box_name.</summary>
Public Class ad_box

    Private Sub Button1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button1.Click
        If String.IsNullOrEmpty(box_name.Text) Or String.IsNullOrEmpty(ac_code.Text) Then
            msgbox_f0("يرجى كتابة رقم واسم الصندوق")
            Exit Sub
        End If
        Try
            Dim cmd As New SqlCommand("", Conn)
            If hala.Text = "new" Then
                cmd.CommandText = "INSERT INTO acounts (ac_code,ac_name,ac_kind) VALUES (@ac_code,@ac_name,@ac_kind)"
                cmd.Parameters.Add("@ac_kind", SqlDbType.NVarChar).Value = "صندوق"
            Else
                cmd.CommandText = "UPDATE acounts SET ac_code=@ac_code,ac_name=@ac_name WHERE id_nom=@id_nom"
                cmd.Parameters.Add("@id_nom", SqlDbType.Int).Value = oto.Text
            End If
            cmd.Parameters.Add("@ac_code", SqlDbType.NVarChar).Value = ac_code.Text
            cmd.Parameters.Add("@ac_name", SqlDbType.NVarChar).Value = box_name.Text
            Conn.Open()
            cmd.ExecuteNonQuery()
            Conn.Close()
            props.box_list_fill()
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
