''' <summary>Income statement of the date range: sales, returns, their cost and profit.</summary>
Public Class dakhl
    Inherits list_f

    Public Sub New()
        MyBase.New()
        Text = "قائمة الدخل"
    End Sub

    Protected Overrides Sub rep_sql(ByVal cmd As SqlClient.SqlCommand)
        cmd.CommandText = union_q("SELECT N'{1}' AS [البند], {2}ISNULL(SUM({3}), 0) AS [المبلغ] FROM {0} WHERE fs_date BETWEEN @date_from AND @date_to",
            "f_sale|المبيعات||fs_safi", "re_sale|مرتجع المبيعات|-|fs_safi", "f_sale|تكلفة المبيعات|-|fs_tak", "re_sale|تكلفة المرتجع||fs_tak",
            "f_sale|ربح المبيعات||fs_reph", "re_sale|ربح المرتجع|-|fs_reph")
    End Sub
End Class
