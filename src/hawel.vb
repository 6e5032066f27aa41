''' <summary>The updates screen of the trial copy: where a newer version is.</summary>
Public Class hawel
    Private Sub LinkLabel1_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        Try
            Process.Start(LinkLabel1.Text)
        Catch ex As Exception
            msgbox_f0(LinkLabel1.Text)
        End Try
    End Sub
End Class
