Imports System.Data.SqlClient

''' <summary>
''' Account picker (customers, suppliers, reps, boxes by ac_kind). ListView1 sub-items 2/3/4 are
''' ac_code, ac_name and tax ("True"/"False"); a pick returns OK and is also written into the
''' screen named in frms (ac_code0, ac_name0, ac_tax), for the callers that open the default instance.
''' </summary>
Public Class acount_in

    ''' <summary>Accounts of the kind in s2 (else ac_kind00) whose code or name contains s1.</summary>
    Public Sub fill_all_acounts()
        Try
            ListView1.Items.Clear()
            If Conn.State = ConnectionState.Open Then Conn.Close()
            Conn.Open()
            Dim cmd As New SqlCommand("SELECT * FROM acounts WHERE ac_kind LIKE '%' + @kind + '%' AND (ac_code LIKE '%' + @s1 + '%' OR ac_name LIKE '%' + @s1 + '%') ORDER BY ac_name", Conn)
            cmd.Parameters.AddWithValue("@kind", If(s2.Text <> "", s2.Text, ac_kind00.Text))
            cmd.Parameters.AddWithValue("@s1", s1.Text)
            Dim r As SqlDataReader = cmd.ExecuteReader
            While r.Read
                ListView1.Items.Add(New ListViewItem(New String() {r("id_nom").ToString, r("ac_kind").ToString, r("ac_code").ToString, r("ac_name").ToString, CBool(NZ(r("tax"))).ToString}))
            End While
            r.Close()
            Conn.Close()
        Catch ex As Exception
            Conn.Close()
        End Try
        If ListView1.Items.Count > 0 Then ListView1.Items(0).Selected = True
    End Sub

    Private Sub acount_in_VisibleChanged(ByVal sender As Object, ByVal e As EventArgs) Handles Me.VisibleChanged
        If Visible Then
            If s2.Items.Count = 0 Then ComboBoxData_non3(s2, "acounts", "ac_kind", "ac_kind")
            fill_all_acounts()
            s1.Focus()
        Else
            ' The default instance is reused by screens that set only frms.
            ac_kind00.Text = ""
            s2.Text = ""
        End If
    End Sub

    Private Sub s1_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles s1.TextChanged, s2.TextChanged
        If Visible Then fill_all_acounts()
    End Sub

    Private Sub s1_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles s1.KeyDown
        If e.KeyCode = Keys.Down And ListView1.Items.Count > 0 Then ListView1.Focus()
        If e.KeyCode = Keys.Enter Then acount_in_in()
    End Sub

    Private Sub ListView1_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles ListView1.KeyDown
        If e.KeyCode = Keys.Enter Then acount_in_in()
    End Sub

    Private Sub ListView1_DoubleClick(ByVal sender As Object, ByVal e As EventArgs) Handles ListView1.DoubleClick, Button1.Click
        acount_in_in()
    End Sub

    ''' <summary>Hands the selected account back: OK, and its code, name and tax flag into the screen named in frms.</summary>
    Sub acount_in_in()
        If ListView1.SelectedItems.Count = 0 Then Exit Sub
        Dim t As Form = kind_in.shown_form(frms.Text)
        If t IsNot Nothing Then
            Dim names() As String = {"ac_code0", "ac_name0", "ac_tax"}
            For i = 0 To 2
                Dim c() As Control = t.Controls.Find(names(i), True)
                If c.Length = 0 Then Continue For
                If TypeOf c(0) Is CheckBox Then CType(c(0), CheckBox).Checked = ListView1.SelectedItems(0).SubItems(i + 2).Text Else c(0).Text = ListView1.SelectedItems(0).SubItems(i + 2).Text
            Next
            If frms.Text = "f_sale" And u_am_raseed Then CObj(t).safi_am()
        End If
        Me.DialogResult = DialogResult.OK
    End Sub
End Class
