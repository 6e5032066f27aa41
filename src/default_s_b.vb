''' <summary>Changes the default store and cash box of this session (as the log-in sets them).</summary>
Public Class default_s_b
    Private Sub default_s_b_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ComboBoxData(stor_name, "stors", "stor_name", "stor_name like'%%'", "stor_name")
        ComboBoxData_non(box_name, "acounts", "ac_name", "ac_kind='صندوق'", "ac_name")
        stor_name.Text = My.Settings.default_stor
        box_name.Text = def_box
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        pass.set_stor(stor_name.Text)
        pass.set_box(box_name.Text)
        My.Settings.Save()
        g_mainform.c_branch.Text = " -- " & My.Settings.default_stor
        Me.Close()
    End Sub
End Class
