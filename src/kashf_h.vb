''' <summary>
''' Account statement from the documents: report_kind "master" lists the account's invoices, returns
''' and vouchers with debit and credit (for a box, the cash that passed through it, with the period's
''' totals), "detail" the item lines of its invoices and returns.
''' </summary>
Public Class kashf_h
    Inherits list_f
    Friend WithEvents ac_name0 As New ComboBox With {.Width = 180}
    Friend WithEvents report_kind As New TextBox With {.Visible = False}
    Friend totals As New Label With {.AutoSize = True}
    Private box As Boolean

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
        Panel1.Controls.AddRange(New Control() {New Label With {.Text = "الحساب", .AutoSize = True}, ac_name0, report_kind, totals})
        Text = "كشف حساب"
    End Sub

    Private Sub kashf_h_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ComboBoxData(ac_name0, "acounts", "ac_name", "ac_name like'%%'", "ac_name")
    End Sub

    ''' <summary>The callers set the dates, the kind and the account after Show: a change of kind or account fills the statement again.</summary>
    Private Sub kind_or_account_changed(sender As Object, e As EventArgs) Handles report_kind.TextChanged, ac_name0.TextChanged
        If Visible Then Button9.PerformClick()
    End Sub

    Protected Overrides Sub fill_rep()
        MyBase.fill_rep()
        totals.Text = If(box, "مدين : " & NZ(t.Compute("SUM([مدين])", "")) & "   دائن : " & NZ(t.Compute("SUM([دائن])", "")), "")
    End Sub

    Protected Overrides Sub rep_sql(ByVal cmd As SqlClient.SqlCommand)
        cmd.Parameters.AddWithValue("@ac", ac_name0.Text)
        Const w As String = " WHERE h.fs_date BETWEEN @date_from AND @date_to AND h.ac_name = @ac"
        Const m As String = "SELECT N'{1}' AS [المستند], h.fs_code AS [الرقم], h.fs_date AS [التاريخ], h.{4} AS [الحساب], ISNULL({2}, 0) AS [مدين], ISNULL({3}, 0) AS [دائن] FROM {0} h WHERE h.fs_date BETWEEN @date_from AND @date_to AND h.{5} = @ac"
        box = report_kind.Text <> "detail" AndAlso DLookup("ac_kind", "acounts", "ac_name=@p0", ac_name0.Text).ToString = "صندوق"
        If box Then
            cmd.CommandText = union_q(m, "f_sale|مبيعات|fs_madfo|0|ac_name|box_name", "re_sale|مرتجع مبيعات|0|fs_madfo|ac_name|box_name", "f_purch|مشتريات|0|fs_madfo|ac_name|box_name", "f_re_purch|مرتجع مشتريات|fs_madfo|0|ac_name|box_name",
                "kabd|سند قبض|fs_total|0|ac_name|box_name", "sarf|سند صرف|0|fs_total|ac_name|box_name", "trans_to_box|تحويل إلى خزينة|0|fs_total|ac_name|box_name", "trans_to_box|تحويل من خزينة|fs_total|0|box_name|ac_name") & " ORDER BY 3, 2"
        ElseIf report_kind.Text = "detail" Then
            cmd.CommandText = union_q("SELECT N'{2}' AS [المستند], h.fs_code AS [الرقم], h.fs_date AS [التاريخ], h.ac_name AS [الحساب], s.sf_k_code AS [الكود], s.sf_k_name AS [الصنف], s.sf_k_unit_name AS [الوحدة], s.sf_count AS [الكمية], s.sf_total AS [الإجمالي] FROM {1} s INNER JOIN {0} h ON h.id_ky = s.id_ky" & w,
                "f_sale|sf_sale|مبيعات", "re_sale|sub_re_sale|مرتجع مبيعات", "f_purch|sub_purch|مشتريات", "f_re_purch|sub_re_purch|مرتجع مشتريات") & " ORDER BY 3, 2"
        Else
            cmd.CommandText = union_q(m, "f_sale|مبيعات|fs_safi_a|fs_madfo|ac_name|ac_name", "re_sale|مرتجع مبيعات|fs_madfo|fs_safi_a|ac_name|ac_name", "f_purch|مشتريات|fs_madfo|fs_safi_a|ac_name|ac_name", "f_re_purch|مرتجع مشتريات|fs_safi_a|fs_madfo|ac_name|ac_name",
                "kabd|سند قبض|0|fs_total|ac_name|ac_name", "sarf|سند صرف|fs_total|0|ac_name|ac_name") & " ORDER BY 3, 2"
        End If
    End Sub
End Class
