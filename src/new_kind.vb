''' <summary>
''' New item from the picker (kind_in Button1 / F2); s1 holds the text that found nothing. Quick item
''' opens sim_kind (s1 as its barcode when it is a number, else as its name); the full card opens kinds.
''' </summary>
Public Class new_kind

    Private Sub Button1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button1.Click
        sim_kind.TopMost = True
        sim_kind.Show()
        ' sim_kind requires a code and replaces it with the next free one when it saves.
        sim_kind.maxid_kinds()
        If IsNumeric(s1.Text) Then sim_kind.k_unit_barcode.Text = s1.Text Else sim_kind.k_name.Text = s1.Text
        sim_kind.k_name.Focus()
    End Sub

    Private Sub Button2_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button2.Click
        g_mainform.new_kinds()
        If Not IsNumeric(s1.Text) Then kinds.k_name.Text = s1.Text
        Me.Close()
    End Sub

    ''' <summary>sim_kind closes this form once the item is saved: an open picker lists it.</summary>
    Private Sub new_kind_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        If Application.OpenForms.OfType(Of kind_in).Any Then kind_in.fill_all_kinds()
    End Sub
End Class
