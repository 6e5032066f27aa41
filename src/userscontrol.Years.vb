' Keeps the set of years tied to the user whose name is in U_username, with yr_List as the working
' copy. user_year rows are read into the list, and buttons add or remove entries in memory only.
' clean_yr deletes every stored row for the user, and add_yr inserts one row per list item. The
' stored rows end up matching the list only if clean_yr runs before add_yr. Every database step
' shares the form's Conn, opening it just before and closing it right after.
Partial Public Class userscontrol
    Inherits System.Windows.Forms.Form

    Public Sub user_yr_list()
        ' Clearing first means an empty query result leaves an empty list rather than stale
        ' entries.
        yr_List.Items.Clear()
        ' Open sits outside the Try, so if opening fails the Finally close is skipped.
        Conn.Open()
        Try
            Dim SQL As String = String.Empty

            SQL = "SELECT * from user_year WHERE U_username=@U_username"
            Dim cmd As New SqlClient.SqlCommand(SQL, Conn)
            cmd.Parameters.Add("@U_username", SqlDbType.NVarChar).Value = U_username.Text
            Dim da As New SqlClient.SqlDataAdapter(cmd)
            Dim ds As New DataSet
            da.Fill(ds, "Table")
            For i = 0 To ds.Tables(0).Rows.Count - 1
                yr_List.Items.Add(ds.Tables(0).Rows(i).Item("yr").ToString)
            Next
        Finally
            Conn.Close()
        End Try

    End Sub

    Public Sub add_yr()
        Try
            ' Each item gets its own INSERT and its own open and close of Conn. If one fails, the
            ' rows before it stay inserted, the rest are skipped, and the full exception text is
            ' shown.
            For ro = 0 To yr_List.Items.Count - 1
                Dim query As String = " INSERT INTO user_year (U_username, yr) " & _
              "VALUES (@U_username,@yr)"
                Dim command As New SqlClient.SqlCommand(query.ToString, Conn)
                command.Parameters.Add("@U_username", SqlDbType.NVarChar).Value = U_username.Text
                ' The item text is converted to an integer on execution, so "2024" is stored as
                ' 2024.
                command.Parameters.Add("@yr", SqlDbType.Int).Value = yr_List.Items(ro).ToString
                Conn.Open()
                command.ExecuteNonQuery()
                Conn.Close()
            Next
        Catch ex As Exception
            Conn.Close()
            MessageBox.Show(ex.ToString())
        End Try
    End Sub


    Public Sub clean_yr()
        Dim sqlstr As String
        Try

            Dim adpters As New SqlClient.SqlDataAdapter(sqlstr, Conn)
            Dim delcmd As New SqlClient.SqlCommand
            delcmd.Connection = Conn

            delcmd.CommandType = CommandType.Text
            ' Removes all of the user's year rows at once. Any error is swallowed after closing
            ' Conn.
            delcmd.CommandText = "DELETE FROM user_year WHERE U_username=@U_username"
            delcmd.Parameters.Add("@U_username", SqlDbType.NVarChar).Value = U_username.Text
            Conn.Open()
            delcmd.ExecuteNonQuery()
            Conn.Close()
        Catch ex As Exception
            Conn.Close()
        End Try


    End Sub
    Private Sub userscontrol_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call ComboBoxData_all(defult_store_Name, "stors", "stor_name", "stor_name")
        Call ComboBoxData_non(default_box, "acounts", "ac_name", "ac_kind='صندوق'", "ac_name")
    End Sub

    Private Sub Button1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Only when the edited user is the signed-in one do the two view flags go to
        ' GlobalVariables, as the strings "True" or "False".
        If U_username.Text = My.Settings.user_in Then
            GlobalVariables.u_reph_view = reph_view.Checked.ToString
            GlobalVariables.u_cost_view = cost_view.Checked.ToString
        End If
        Me.Dispose()
    End Sub

    Private Sub Button17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button17.Click
        user21.uu.Text = U_username.Text
        GlobalVariables.uu_ss = U_username.Text
        ' Doubling quotes keeps a name like O'Hara inside the literal as O''Hara.
        GlobalVariables.SQLstr_users2 = "SELECT * FROM users WHERE U_username='" & GlobalVariables.uu_ss.Replace("'", "''") & "'"
        user21.Show()
        user21.t_Open_user21()
    End Sub

    Private Sub userscontrol_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

        Me.DialogResult = Windows.Forms.DialogResult.OK

    End Sub
    Private Sub Button13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button13.Click
        ' At least one year must remain, so removal is refused when only one item is left.
        If yr_List.Items.Count > 1 Then
            yr_List.Items.Remove(yr_List.SelectedItem)
        Else
            Call msgbox_f0("لا يمكن حذف جميع السنوات")
        End If
    End Sub

    Private Sub Button11_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button11.Click

        ' Takes four-digit text only: "2024" passes, "24" fails.
        Dim yv As Integer
        ' NumberStyles.None also rejects signs, spaces and separators. The duplicate check below
        ' compares exact text.
        If Integer.TryParse(yyr.Text, Globalization.NumberStyles.None, Globalization.CultureInfo.InvariantCulture, yv) And yyr.TextLength = 4 Then

            For mm = 0 To yr_List.Items.Count - 1
                If yr_List.Items(mm).ToString = yyr.Text Then
                    Call msgbox_f0("موجود مسبقاً")
                    Exit Sub
                End If
            Next

            yr_List.Items.Add(yyr.Text)
        Else
            Call msgbox_f0("رقم غير صالح")
        End If
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Call add_yr()
    End Sub

End Class
