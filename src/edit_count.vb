''' <summary>
''' Edits the quantity, price and discount of a line. The line's totals follow as the user types
''' (discount = count x price x % / 100, tax on the total after discount when tax is on and the
''' item is taxable); on OK sf_count and sf_sale take the new count and price.
''' </summary>
Public Class edit_count
    Dim busy As Boolean

    Private Sub n_count_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles n_count.TextChanged, n_price.TextChanged, k_khasm0.TextChanged, Me.VisibleChanged
        If busy Or Not Visible Then Exit Sub
        busy = True
        Dim b As Decimal = f_sumery.num(n_count.Text) * f_sumery.num(n_price.Text)
        Dim c As Decimal = If(k_khasm0.Visible, Math.Round(b * f_sumery.num(k_khasm0.Text) / 100, 2), 0)
        Dim t As Decimal = 0
        If tax_ok0 And k_tax.Checked Then t = Math.Round((b - c) * f_sumery.num(k_tax_valu.Text) / 100, 2)
        k_khasm0_c.Text = c
        sf_b_total.Text = b
        sf_a_total.Text = b - c
        sf_tax.Text = t
        sf_total.Text = b - c + t
        busy = False
    End Sub

    Private Sub edit_count_VisibleChanged(ByVal sender As Object, ByVal e As EventArgs) Handles Me.VisibleChanged
        If Visible Then
            n_count.Focus()
            n_count.SelectAll()
        End If
    End Sub

    ''' <summary>The stock screens read the new cost back through sf_sale.</summary>
    Private Sub Button1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button1.Click
        sf_count.Text = NZ(n_count.Text)
        sf_sale.Text = NZ(n_price.Text)
    End Sub

    ''' <summary>Screens that hide the discount and price (stock documents) hide them on the shared instance; the next opener starts with them shown.</summary>
    Private Sub edit_count_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        k_khasm0.Visible = True
        k_khasm0_c.Visible = True
        sf_sale.Visible = True
    End Sub
End Class
