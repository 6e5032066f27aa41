''' <summary>Barcodes of an item unit, one a line (n_units Button13): adds barcodes and writes the list back into n_units.</summary>
Public Class ad_parcode

    Private Sub Button1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button1.Click
        Dim p As String = new_p.Text.Trim
        If p = "" Then Exit Sub
        If Array.IndexOf(all_P.Lines, p) >= 0 Then
            msgbox_f0("هذا الباركود موجود في القائمة")
        Else
            all_P.Text = (all_P.Text.TrimEnd & vbCrLf & p).Trim
            new_p.Text = ""
        End If
        new_p.Focus()
    End Sub

    Private Sub new_p_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles new_p.KeyDown
        If e.KeyCode = Keys.Enter Then Button1.PerformClick()
    End Sub

    Private Sub Button2_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button2.Click
        ' The item card opens n_units as New: the list goes to the one shown.
        CType(If(kind_in.shown_form("n_units"), n_units), n_units).k_unit_barcode.Text = all_P.Text.Trim
        Me.Close()
    End Sub
End Class
