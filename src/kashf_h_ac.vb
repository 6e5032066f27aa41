''' <summary>Account statement from the general journal (gornal / sub_gornal).</summary>
Public Class kashf_h_ac
    Inherits kashf_h

    Protected Overrides Sub rep_sql(ByVal cmd As SqlClient.SqlCommand)
        cmd.Parameters.AddWithValue("@ac", ac_name0.Text)
        cmd.CommandText = "SELECT g.gor_date AS [التاريخ], g.gor_id AS [رقم القيد], g.gor_kind AS [نوع القيد], d.ac_code AS [رقم الحساب], d.ac_name AS [الحساب], d.ac_maden AS [مدين], d.ac_dayen AS [دائن], d.ac_memo AS [البيان]" &
            " FROM sub_gornal d INNER JOIN gornal g ON g.id_ky = d.id_ky WHERE g.gor_date BETWEEN @date_from AND @date_to AND (@ac = '' OR d.ac_name = @ac) ORDER BY g.gor_date, g.gor_id"
    End Sub
End Class
