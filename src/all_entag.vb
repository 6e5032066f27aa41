''' <summary>Production orders of the date range; fix_entag narrows them to the instant ones.</summary>
Public Class all_entag
    Inherits list_f
    Protected kind As String = ""

    Protected Overrides Sub rep_sql(ByVal cmd As SqlClient.SqlCommand)
        cmd.Parameters.AddWithValue("@kind", kind)
        cmd.CommandText = "SELECT fs_code AS [رقم الأمر], fs_date AS [التاريخ], entag_kind AS [النوع], stor_name AS [مخزن الإنتاج], stor_name_ent AS [مخزن الخامات], fs_total AS [الإجمالي], fs_code_sale AS [فاتورة البيع], fs_memo AS [ملاحظات], user_add AS [المستخدم]" &
            " FROM entag WHERE fs_date BETWEEN @date_from AND @date_to AND (@kind = '' OR entag_kind = @kind) AND ISNULL(fs_memo, '') LIKE '%' + @s1 + '%' ORDER BY fs_date, fs_code"
    End Sub
End Class
