Imports System.Data.SqlClient
''' <summary>
''' Base of the list and report screens: a date range, a search text and a grid that Button9 fills
''' with the query each screen gives in rep_sql. A screen that edits its rows shows Button1 (save).
''' </summary>
Public Class list_f
    Protected da As SqlDataAdapter
    Protected t As DataTable

    ''' <summary>Sets the command text; @date_from, @date_to, @s1, @yr and @branch are already there.</summary>
    Protected Overridable Sub rep_sql(ByVal cmd As SqlCommand)
    End Sub

    ''' <summary>Double-click on a row (the screens that open a document override it).</summary>
    Protected Overridable Sub open_row(ByVal r As DataRow)
    End Sub

    ''' <summary>One SELECT per spec "a|b|..." ({0}, {1}, ... in the template), joined with UNION ALL.</summary>
    Protected Shared Function union_q(ByVal template As String, ByVal ParamArray specs() As String) As String
        Return String.Join(" UNION ALL ", specs.Select(Function(x) String.Format(template, x.Split("|"c))))
    End Function

    Private Function d_text(ByVal s As String, ByVal d As Date) As Date
        If IsDate(s) Then Return CDate(s)
        Return d
    End Function

    Private Sub Button9_Click(sender As Object, e As EventArgs) Handles Button9.Click
        Try
            fill_rep()
            g1.Text = "عدد السجلات : " & t.Rows.Count
        Catch ex As Exception
            Conn.Close()
            msgbox_f0(ex.Message)
        End Try
    End Sub

    ''' <summary>Fills t from rep_sql; a screen that edits (Button1 shown) gets new rows with empty defaults.</summary>
    Protected Overridable Sub fill_rep()
        Dim cmd As New SqlCommand("", Conn)
        cmd.Parameters.Add("@date_from", SqlDbType.Date).Value = d_text(date_from.Text, New Date(curnt_year, 1, 1))
        cmd.Parameters.Add("@date_to", SqlDbType.Date).Value = d_text(date_to.Text, New Date(curnt_year, 12, 31))
        cmd.Parameters.AddWithValue("@s1", s1.Text)
        cmd.Parameters.AddWithValue("@yr", curnt_year)
        cmd.Parameters.AddWithValue("@branch", c_Branch_Id)
        rep_sql(cmd)
        t = New DataTable("Table")
        da = New SqlDataAdapter(cmd)
        da.Fill(t)
        If Button1.Visible Then
            For Each c As DataColumn In t.Columns
                If c.DataType Is GetType(String) Then c.DefaultValue = "" Else If c.DataType Is GetType(Boolean) Then c.DefaultValue = False
            Next
        End If
        dg.DataSource = t
    End Sub

    ''' <summary>Writes the grid's changes back through the adapter.</summary>
    Protected Overridable Sub save()
        Dim cb As New SqlCommandBuilder(da)
        da.Update(t)
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Try
            dg.EndEdit()
            save()
            msgbox_f0("تم الحفظ")
        Catch ex As Exception
            Conn.Close()
            msgbox_f0(ex.Message)
        End Try
    End Sub

    Private Sub Button10_Click(sender As Object, e As EventArgs) Handles Button10.Click
        Me.Close()
    End Sub

    ''' <summary>Runs once the caller has set the range after Show.</summary>
    Private Sub list_f_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        Button9.PerformClick()
    End Sub

    Private Sub reng_SelectedIndexChanged(sender As Object, e As EventArgs) Handles reng.SelectedIndexChanged
        Select Case reng.Text
            Case "اليوم"
                date_from.Text = Date.Today
                date_to.Text = Date.Today
            Case "الشهر الحالي"
                date_from.Text = New Date(Date.Today.Year, Date.Today.Month, 1)
                date_to.Text = New Date(Date.Today.Year, Date.Today.Month, Date.DaysInMonth(Date.Today.Year, Date.Today.Month))
            Case "العام الحالي"
                date_from.Text = New Date(Date.Today.Year, 1, 1)
                date_to.Text = New Date(Date.Today.Year, 12, 31)
        End Select
    End Sub

    Private Sub dg_DoubleClick(sender As Object, e As EventArgs) Handles dg.DoubleClick
        If dg.CurrentRow IsNot Nothing AndAlso TypeOf dg.CurrentRow.DataBoundItem Is DataRowView Then open_row(CType(dg.CurrentRow.DataBoundItem, DataRowView).Row)
    End Sub
End Class
