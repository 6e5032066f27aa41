Imports DevExpress.XtraReports.UI
''' <summary>Store stock: the items of a store with their balance; Button6 prints the report stor_balanc0.</summary>
Public Class stor_balanc
    Inherits list_f
    Friend WithEvents stor_name0 As New ComboBox With {.Width = 150}

    Public Sub New()
        MyBase.New()
        PanelD.Visible = False
        Button6.Visible = True
        Panel1.Controls.AddRange(New Control() {New Label With {.Text = "المخزن", .AutoSize = True}, stor_name0})
        Panel1.Controls.SetChildIndex(Button9, Panel1.Controls.Count - 1)
        Text = "تقرير بضاعة مخزن"
    End Sub

    Private Sub stor_balanc_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ComboBoxData(stor_name0, "stors", "stor_name", "stor_name like'%%'", "stor_name")
    End Sub

    Protected Overrides Sub rep_sql(ByVal cmd As SqlClient.SqlCommand)
        cmd.Parameters.AddWithValue("@stor", stor_name0.Text)
        cmd.CommandText = "SELECT k_code, k_name, k_unit_name, raseed, k_unit_price1, k_kind1, k_kind2 FROM f_in WHERE stor_name = @stor AND (k_code LIKE '%' + @s1 + '%' OR k_name LIKE '%' + @s1 + '%') ORDER BY k_code"
    End Sub

    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        If t Is Nothing Then Exit Sub
        Dim r As New stor_balanc0
        If IO.File.Exists(logopath) Then r.Pic.Image = LogoImage()
        r.stor_name0.Text = stor_name0.Text
        r.copmpany.Text = copmpany_a_t
        r.et1.Text = eta_t
        r.user.Text = My.Settings.user_in
        Dim lb = {r.k_code, r.k_name, r.k_unit_name, r.raseed, r.k_unit_price1, r.kind1, r.kind2}
        For i = 0 To lb.Length - 1
            lb(i).DataBindings.Add(New XRBinding("Text", t, t.Columns(i).ColumnName))
        Next
        r.DataSource = t
        r.ShowPreview()
    End Sub
End Class
