''' <summary>Touch keypad for a quantity: the digits typed go into Tex; the caller reads Tex on OK.</summary>
Public Class tch

    Private Sub tch_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        For Each k As String In {"7", "8", "9", "4", "5", "6", "1", "2", "3", "0", ".", "C"}
            Dim b As New Button With {.Text = k, .Size = New Size(80, 48), .Font = New Font("Tahoma", 16.0!)}
            AddHandler b.Click, AddressOf key_Click
            pad.Controls.Add(b)
        Next
    End Sub

    Private Sub key_Click(ByVal sender As Object, ByVal e As EventArgs)
        Dim k As String = CType(sender, Button).Text
        If k = "C" Then
            Tex.Text = ""
        ElseIf Not (k = "." And Tex.Text.Contains(".")) Then
            Tex.Text &= k
        End If
    End Sub
End Class
