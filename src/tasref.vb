''' <summary>Items under consignment (kinds.k_tasref): their sales in the date range.</summary>
Public Class tasref
    Inherits list_f

    Protected Overrides Sub rep_sql(ByVal cmd As SqlClient.SqlCommand)
        cmd.CommandText = "SELECT h.fs_date AS [التاريخ], h.fs_code AS [الفاتورة], h.ac_name AS [العميل], s.sf_k_code AS [الكود], s.sf_k_name AS [الصنف], s.sf_k_unit_name AS [الوحدة], s.sf_count AS [الكمية], s.sf_total AS [الإجمالي], s.sf_cost AS [التكلفة]" &
            " FROM sf_sale s INNER JOIN f_sale h ON h.id_ky = s.id_ky INNER JOIN kinds k ON k.k_code = s.sf_k_code WHERE k.k_tasref = 'True' AND h.fs_date BETWEEN @date_from AND @date_to" &
            " AND (s.sf_k_code LIKE '%' + @s1 + '%' OR s.sf_k_name LIKE '%' + @s1 + '%') ORDER BY h.fs_date, h.fs_code"
    End Sub
End Class
