''' <summary>Item movement: the lines of an item (code or name in s1) in sales, purchases and their returns, by store, kind, serial and shipment.</summary>
Public Class movment
    Inherits list_f
    Friend WithEvents haraka0 As New ComboBox With {.Width = 120}
    Friend WithEvents haraka00 As New TextBox With {.Width = 60}
    Friend WithEvents stor_name0 As New ComboBox With {.Width = 120}
    Friend WithEvents serial0 As New TextBox With {.Width = 90}
    Friend WithEvents shohna0 As New TextBox With {.Width = 90}

    Public Sub New()
        MyBase.New()
        haraka0.Items.AddRange(New Object() {"جميع الحركات", "مبيعات", "مرتجع مبيعات", "مشتريات", "مرتجع مشتريات"})
        Panel1.Controls.AddRange(New Control() {New Label With {.Text = "المخزن", .AutoSize = True}, stor_name0, haraka0, New Label With {.Text = "رقم المستند", .AutoSize = True}, haraka00,
            New Label With {.Text = "سريال", .AutoSize = True}, serial0, New Label With {.Text = "شحنة", .AutoSize = True}, shohna0})
        Text = "تقرير حركة صنف"
    End Sub

    Private Sub movment_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ComboBoxData(stor_name0, "stors", "stor_name", "stor_name like'%%'", "stor_name")
    End Sub

    Protected Overrides Sub rep_sql(ByVal cmd As SqlClient.SqlCommand)
        cmd.Parameters.AddWithValue("@stor", stor_name0.Text)
        cmd.Parameters.AddWithValue("@haraka", haraka0.Text)
        cmd.Parameters.AddWithValue("@fs_code", haraka00.Text)
        cmd.Parameters.AddWithValue("@serial", serial0.Text)
        cmd.Parameters.AddWithValue("@shohna", shohna0.Text)
        cmd.CommandText = union_q("SELECT N'{2}' AS [الحركة], h.fs_code AS [الرقم], h.fs_date AS [التاريخ], h.stor_name AS [المخزن], s.sf_k_code AS [الكود], s.sf_k_name AS [الصنف], s.sf_k_unit_name AS [الوحدة], s.sf_count AS [الكمية], s.serials AS [سريال], s.shohna AS [شحنة] FROM {1} s INNER JOIN {0} h ON h.id_ky = s.id_ky" &
            " WHERE h.fs_date BETWEEN @date_from AND @date_to AND (@stor = '' OR h.stor_name = @stor) AND (@haraka IN ('', N'جميع الحركات') OR @haraka = N'{2}') AND (@fs_code = '' OR h.fs_code = @fs_code)" &
            " AND (s.sf_k_code LIKE '%' + @s1 + '%' OR s.sf_k_name LIKE '%' + @s1 + '%') AND ISNULL(s.serials, '') LIKE '%' + @serial + '%' AND ISNULL(s.shohna, '') LIKE '%' + @shohna + '%'",
            "f_sale|sf_sale|مبيعات", "re_sale|sub_re_sale|مرتجع مبيعات", "f_purch|sub_purch|مشتريات", "f_re_purch|sub_re_purch|مرتجع مشتريات") & " ORDER BY 3, 2"
    End Sub
End Class
