''' <summary>
''' Closes itself when Button9 is clicked, by calling its own Close method.
''' </summary>
Public Class reph_in

    Private Sub Button9_Click(sender As System.Object, e As System.EventArgs) Handles Button9.Click
        Me.Close()
    End Sub

End Class
