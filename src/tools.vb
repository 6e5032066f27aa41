''' <summary>Administrative tools: backup, restore, default store and cash box.</summary>
Public Class tools
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        backup.ShowDialog()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        restor.ShowDialog()
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        default_s_b.ShowDialog()
    End Sub
End Class
