''' <summary>
''' Item information, shown beside the document screens (F3): prices, last sale and purchase
''' figures, average cost, places, picture, and stock per store in List1; the callers fill it.
''' </summary>
Public Class memo

    Private Sub memo_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Label2.Text = NZ(DLookup2("lbl_sale1", "prop"))
        Label3.Text = NZ(DLookup2("lbl_sale2", "prop"))
        Label4.Text = NZ(DLookup2("lbl_sale3", "prop"))
    End Sub
End Class
