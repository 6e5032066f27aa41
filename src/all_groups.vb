''' <summary>The item groups of the touch screen (t_group: number 1-7, name, picture), edited in the grid.</summary>
Public Class all_groups
    Inherits list_f

    Public Sub New()
        MyBase.New()
        PanelD.Visible = False
        Button1.Visible = True
        dg.AllowUserToAddRows = True
        Text = "مجموعات اصناف نقطة البيع باللمس"
    End Sub

    Protected Overrides Sub rep_sql(ByVal cmd As SqlClient.SqlCommand)
        cmd.CommandText = "SELECT * FROM t_group WHERE g_name LIKE '%' + @s1 + '%' ORDER BY g_nom"
    End Sub
End Class
