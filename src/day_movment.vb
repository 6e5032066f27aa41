''' <summary>Daily movement: the invoices, returns and vouchers of the date range.</summary>
Public Class day_movment
    Inherits list_f

    Protected Overrides Sub rep_sql(ByVal cmd As SqlClient.SqlCommand)
        cmd.CommandText = union_q("SELECT N'{1}' AS [النوع], fs_code AS [الرقم], fs_date AS [التاريخ], ac_name AS [الحساب], {2} AS [المبلغ], user_add AS [المستخدم] FROM {0} WHERE fs_date BETWEEN @date_from AND @date_to",
            "f_sale|فاتورة مبيعات|fs_safi_a", "re_sale|مرتجع مبيعات|fs_safi_a", "f_purch|فاتورة مشتريات|fs_safi_a", "f_re_purch|مرتجع مشتريات|fs_safi_a",
            "kabd|سند قبض|fs_total", "sarf|سند صرف|fs_total") & " ORDER BY 3, 2"
    End Sub
End Class
