''' <summary>The accounts that automatic entries of sales and purchase returns post to (net, tax, revenue, discount codes).</summary>
Public Class all_edahat
    Inherits list_f
    Private ReadOnly names As String() = {"f1_net_code", "f1_tax_code", "f1_erad_code", "f1_khasm_code", "re_p_net_code", "re_p_tax_code", "re_p_erad_code", "re_p_khasm_code"}

    Public Sub New()
        MyBase.New()
        PanelD.Visible = False
        Button1.Visible = True
        Text = "إعدادات حسابات القيود الآلية للسندات والبضاعة"
    End Sub

    Protected Overrides Sub fill_rep()
        t = New DataTable("Table")
        t.Columns.Add("البند")
        t.Columns.Add("رقم الحساب")
        For Each n In names
            t.Rows.Add(n, GetType(GlobalVariables).GetField(n).GetValue(Nothing))
        Next
        dg.DataSource = t
    End Sub

    Protected Overrides Sub save()
        For Each r As DataRow In t.Rows
            GetType(GlobalVariables).GetField(r(0).ToString).SetValue(Nothing, r(1).ToString)
        Next
    End Sub
End Class
