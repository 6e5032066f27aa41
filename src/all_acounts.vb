''' <summary>Customers, suppliers, sales reps and the other accounts, edited in the grid.</summary>
Public Class all_acounts
    Inherits list_f

    Public Sub New()
        MyBase.New()
        PanelD.Visible = False
        Button1.Visible = True
        dg.AllowUserToAddRows = True
        Text = "العملاء - الموردون - مناديب المبيعات"
    End Sub

    Protected Overrides Sub rep_sql(ByVal cmd As SqlClient.SqlCommand)
        cmd.CommandText = "SELECT * FROM acounts WHERE ac_name LIKE '%' + @s1 + '%' OR ac_kind LIKE '%' + @s1 + '%' ORDER BY ac_code"
    End Sub
End Class
