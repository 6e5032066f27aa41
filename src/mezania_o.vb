''' <summary>Balance sheet: the balances of the year and branch summed by account kind.</summary>
Public Class mezania_o
    Inherits list_f

    Public Sub New()
        MyBase.New()
        PanelD.Visible = False
        Text = "الميزانية العمومية - المركز المالي"
    End Sub

    Protected Overrides Sub rep_sql(ByVal cmd As SqlClient.SqlCommand)
        cmd.CommandText = "SELECT ac_kind AS [البند], SUM(ac_maden) AS [مدين], SUM(ac_dayen) AS [دائن], SUM(rased) AS [الرصيد] FROM safi_maden WHERE yr = @yr AND Branch_Id = @branch GROUP BY ac_kind ORDER BY ac_kind"
    End Sub
End Class
