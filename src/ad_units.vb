Imports System.Data.SqlClient

''' <summary>New or edited unit (units); props fills hala, oto and unit_name.</summary>
Public Class ad_units

    Private Sub Button1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button1.Click
        If String.IsNullOrEmpty(unit_name.Text) Then
            msgbox_f0("يرجى كتابة اسم الوحدة")
            Exit Sub
        End If
        Try
            Dim cmd As New SqlCommand("", Conn)
            If hala.Text = "new" Then
                cmd.CommandText = "INSERT INTO units (unit_name) VALUES (@unit_name)"
            Else
                cmd.CommandText = "UPDATE units SET unit_name=@unit_name WHERE oto=@oto"
                cmd.Parameters.Add("@oto", SqlDbType.Int).Value = oto.Text
            End If
            cmd.Parameters.Add("@unit_name", SqlDbType.NVarChar).Value = unit_name.Text
            Conn.Open()
            cmd.ExecuteNonQuery()
            Conn.Close()
            props.units_list_fill()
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
