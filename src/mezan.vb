''' <summary>Trial balance: debit, credit and balance of each account for the year and branch (s1 narrows by kind or name).</summary>
Public Class mezan
    Inherits list_f

    Public Sub New()
        MyBase.New()
        PanelD.Visible = False
        Text = "ميزان مراجعة بالأرصدة"
    End Sub

    Protected Overrides Sub rep_sql(ByVal cmd As SqlClient.SqlCommand)
        cmd.CommandText = "SELECT ac_code AS [رقم الحساب], ac_name AS [الحساب], ac_kind AS [النوع], ac_maden AS [مدين], ac_dayen AS [دائن], rased AS [الرصيد] FROM safi_maden" &
            " WHERE yr = @yr AND Branch_Id = @branch AND (ac_kind LIKE '%' + @s1 + '%' OR ac_name LIKE '%' + @s1 + '%') ORDER BY ac_code"
    End Sub
End Class
