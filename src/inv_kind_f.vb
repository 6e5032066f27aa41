''' <summary>The print layout (roll or A4) of price offers, purchases, sales returns and purchase returns for this session.</summary>
Public Class inv_kind_f
    Private Sub inv_kind_f_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ard_kind0.Text = ard_kind : purch_kind0.Text = purch_kind
        re_sale_kind0.Text = re_sale_kind : re_purch_kind0.Text = re_purch_kind
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ard_kind = ard_kind0.Text : purch_kind = purch_kind0.Text
        re_sale_kind = re_sale_kind0.Text : re_purch_kind = re_purch_kind0.Text
        Me.Close()
    End Sub
End Class
