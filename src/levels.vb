''' <summary>Account levels: the first code of customers, suppliers, sales reps and boxes (prop.acount1-4).</summary>
Public Class levels
    Inherits list_f

    Public Sub New()
        MyBase.New()
        PanelD.Visible = False
        Button1.Visible = True
        Text = "مستويات الحسابات"
    End Sub

    Protected Overrides Sub rep_sql(ByVal cmd As SqlClient.SqlCommand)
        cmd.CommandText = "SELECT oto, acount1, acount2, acount3, acount4 FROM prop"
    End Sub
End Class
