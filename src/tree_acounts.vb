Imports System.Data.SqlClient
''' <summary>The accounts as a tree by kind (Button6 loads it); new_record prepares a new account, Button1 saves it.</summary>
Public Class tree_acounts
    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        Try
            Dim t As New DataTable
            Dim da As New SqlDataAdapter("SELECT ac_kind, ac_code, ac_name FROM acounts ORDER BY ac_kind, ac_code", Conn)
            da.Fill(t)
            TreeView1.Nodes.Clear()
            For Each r As DataRow In t.Rows
                Dim k = r("ac_kind").ToString
                If Not TreeView1.Nodes.ContainsKey(k) Then TreeView1.Nodes.Add(k, k)
                TreeView1.Nodes(k).Nodes.Add(r("ac_code").ToString & " - " & r("ac_name").ToString)
            Next
            TreeView1.ExpandAll()
        Catch ex As Exception
            Conn.Close()
            msgbox_f0(ex.Message)
        End Try
    End Sub

    ''' <summary>Empty name and the next code of the chosen kind (the first code from prop.acount1-4 when the kind has none).</summary>
    Public Sub new_record()
        If ac_kind.SelectedIndex < 0 Then ac_kind.SelectedIndex = 0
        ac_name.Text = ""
        Dim cmd As New SqlCommand("SELECT max(CONVERT(INT, ac_code)) FROM acounts WHERE ac_kind=@k", Conn)
        cmd.Parameters.AddWithValue("@k", ac_kind.Text)
        Try
            Conn.Open()
            Dim v = cmd.ExecuteScalar()
            Conn.Close()
            ac_code.Text = If(IsDBNull(v), DLookup2("acount" & (ac_kind.SelectedIndex + 1), "prop").ToString, CStr(CInt(v) + 1))
        Catch ex As Exception
            Conn.Close()
            ac_code.Text = ""
            msgbox_f0(ex.Message)
        End Try
        ac_name.Focus()
    End Sub

    Private Sub ac_kind_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ac_kind.SelectedIndexChanged
        If hala.Text = "new" Then new_record()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        If hala.Text <> "new" Then
            hala.Text = "new"
            hala2.Text = "حساب جديد"
            new_record()
            Exit Sub
        End If
        If String.IsNullOrEmpty(ac_name.Text) Or String.IsNullOrEmpty(ac_code.Text) Then
            msgbox_f0("يرجى إدخال رقم واسم الحساب")
            Exit Sub
        End If
        Try
            Dim cmd As New SqlCommand("INSERT INTO acounts (ac_code, ac_name, ac_kind) VALUES (@ac_code, @ac_name, @ac_kind)", Conn)
            cmd.Parameters.AddWithValue("@ac_code", ac_code.Text)
            cmd.Parameters.AddWithValue("@ac_name", ac_name.Text)
            cmd.Parameters.AddWithValue("@ac_kind", ac_kind.Text)
            Conn.Open()
            cmd.ExecuteNonQuery()
            Conn.Close()
            msgbox_f0("تم الحفظ")
            Button6.PerformClick()
            new_record()
        Catch ex As Exception
            Conn.Close()
            msgbox_f0(ex.Message)
        End Try
    End Sub

    Private Sub Button10_Click(sender As Object, e As EventArgs) Handles Button10.Click
        Me.Close()
    End Sub
End Class
