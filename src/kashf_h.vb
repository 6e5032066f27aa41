''' <summary>
''' Account statement from the documents: report_kind "master" lists the account's invoices, returns
''' and vouchers with debit and credit, "detail" the item lines of its invoices and returns.
''' </summary>
Public Class kashf_h
    Inherits list_f
    Friend WithEvents ac_name0 As New ComboBox With {.Width = 180}
    Friend WithEvents report_kind As New TextBox With {.Visible = False}

    Public ReadOnly Property from_date As TextBox
        Get
            Return date_from
        End Get
    End Property

    Public ReadOnly Property to_date As TextBox
        Get
            Return date_to
        End Get
    End Property

    Public Sub New()
        MyBase.New()
        Panel1.Controls.AddRange(New Control() {New Label With {.Text = "الحساب", .AutoSize = True}, ac_name0, report_kind})
        Text = "كشف حساب"
    End Sub

    Private Sub kashf_h_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ComboBoxData(ac_name0, "acounts", "ac_name", "ac_name like'%%'", "ac_name")
    End Sub

    Protected Overrides Sub rep_sql(ByVal cmd As SqlClient.SqlCommand)
        cmd.Parameters.AddWithValue("@ac", ac_name0.Text)
        Const w As String = " WHERE h.fs_date BETWEEN @date_from AND @date_to AND (@ac = '' OR h.ac_name = @ac)"
        If report_kind.Text = "detail" Then
            cmd.CommandText = union_q("SELECT N'{2}' AS [المستند], h.fs_code AS [الرقم], h.fs_date AS [التاريخ], h.ac_name AS [الحساب], s.sf_k_code AS [الكود], s.sf_k_name AS [الصنف], s.sf_k_unit_name AS [الوحدة], s.sf_count AS [الكمية], s.sf_total AS [الإجمالي] FROM {1} s INNER JOIN {0} h ON h.id_ky = s.id_ky" & w,
                "f_sale|sf_sale|مبيعات", "re_sale|sub_re_sale|مرتجع مبيعات", "f_purch|sub_purch|مشتريات", "f_re_purch|sub_re_purch|مرتجع مشتريات") & " ORDER BY 3, 2"
        Else
            cmd.CommandText = union_q("SELECT N'{1}' AS [المستند], h.fs_code AS [الرقم], h.fs_date AS [التاريخ], h.ac_name AS [الحساب], ISNULL({2}, 0) AS [مدين], ISNULL({3}, 0) AS [دائن] FROM {0} h" & w,
                "f_sale|مبيعات|fs_safi_a|fs_madfo", "re_sale|مرتجع مبيعات|fs_madfo|fs_safi_a", "f_purch|مشتريات|fs_madfo|fs_safi_a", "f_re_purch|مرتجع مشتريات|fs_safi_a|fs_madfo",
                "kabd|سند قبض|0|fs_total", "sarf|سند صرف|fs_total|0") & " ORDER BY 3, 2"
        End If
    End Sub
End Class
