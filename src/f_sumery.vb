''' <summary>
''' Payment summary of the document screens (F6/F12). The caller fills the fields and copies them
''' back on OK; while the user types, net, tax-inclusive net, paid, remaining and change follow.
''' </summary>
Public Class f_sumery
    Dim busy As Boolean

    ''' <summary>Blank or non-numeric text counts as 0.</summary>
    Friend Shared Function num(ByVal t As String) As Decimal
        If IsNumeric(t) Then Return CDec(t)
        Return 0
    End Function

    Private Sub put(ByVal box As TextBox, ByVal v As Decimal)
        box.Text = Math.Round(v, 2).ToString
    End Sub

    ''' <summary>Net = total - discount; with tax = net + tax; then the payments.</summary>
    Sub sum_all()
        busy = True
        put(fs_safi, num(fs_total.Text) - num(fs_khasm_c.Text))
        put(fs_safi_a, num(fs_safi.Text) + num(tax.Text))
        busy = False
        sum_pay()
    End Sub

    ''' <summary>Paid = cash + card + return voucher; remaining = net with tax - paid; change = tendered - cash.</summary>
    Sub sum_pay()
        busy = True
        put(fs_madfo, num(cash.Text) + num(net.Text) + num(resale.Text))
        put(fs_baki, num(fs_safi_a.Text) - num(fs_madfo.Text))
        put(back, Math.Max(0, num(pcash.Text) - num(cash.Text)))
        busy = False
    End Sub

    ' Values the caller sets before the dialog shows are left as they are; only the user's typing recomputes.
    Private Sub fs_khasm_p_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles fs_khasm_p.TextChanged
        If busy Or Not Visible Then Exit Sub
        busy = True
        put(fs_khasm_c, num(fs_total.Text) * num(fs_khasm_p.Text) / 100)
        busy = False
        sum_all()
    End Sub

    Private Sub fs_khasm_c_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles fs_khasm_c.TextChanged
        If busy Or Not Visible Then Exit Sub
        busy = True
        If num(fs_total.Text) <> 0 Then put(fs_khasm_p, num(fs_khasm_c.Text) * 100 / num(fs_total.Text))
        busy = False
        sum_all()
    End Sub

    Private Sub pay_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cash.TextChanged, net.TextChanged, resale.TextChanged, pcash.TextChanged
        If busy Or Not Visible Then Exit Sub
        sum_pay()
    End Sub

    ''' <summary>Fields a caller left blank are computed; the tendered cash gets the focus.</summary>
    Private Sub f_sumery_Shown(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Shown
        If fs_safi.Text = "" Or fs_safi_a.Text = "" Then sum_all()
        If fs_madfo.Text = "" Or fs_baki.Text = "" Then sum_pay()
        If pcash.CanFocus Then
            pcash.Focus()
            pcash.SelectAll()
        End If
    End Sub

    ''' <summary>The part not paid in cash or card goes to the return voucher.</summary>
    Private Sub Button1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button1.Click
        put(resale, Math.Max(0, num(fs_safi_a.Text) - num(cash.Text) - num(net.Text)))
    End Sub

    ''' <summary>Callers apply CDec to the discount and the remaining amount.</summary>
    Private Sub Button2_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button2.Click
        If Not IsNumeric(fs_khasm_c.Text) Then fs_khasm_c.Text = 0
        If Not IsNumeric(fs_baki.Text) Then fs_baki.Text = 0
    End Sub
End Class
