''' <summary>Production orders of the date range; fix_entag narrows them to the instant ones. A double-click opens the order in entag.</summary>
Public Class all_entag
    Inherits list_f
    Protected kind As String = ""

    Protected Overrides Sub rep_sql(ByVal cmd As SqlClient.SqlCommand)
        cmd.Parameters.AddWithValue("@kind", kind)
        cmd.CommandText = "SELECT fs_code AS [رقم الأمر], fs_date AS [التاريخ], entag_kind AS [النوع], stor_name AS [مخزن الإنتاج], stor_name_ent AS [مخزن الخامات], fs_total AS [الإجمالي], fs_code_sale AS [فاتورة البيع], fs_memo AS [ملاحظات], user_add AS [المستخدم], id_ky" &
            " FROM entag WHERE fs_date BETWEEN @date_from AND @date_to AND (@kind = '' OR entag_kind = @kind) AND ISNULL(fs_memo, '') LIKE '%' + @s1 + '%' ORDER BY fs_date, fs_code"
    End Sub

    ''' <summary>id_ky is kept for open_row, not shown.</summary>
    Protected Overrides Sub fill_rep()
        MyBase.fill_rep()
        dg.Columns("id_ky").Visible = False
    End Sub

    ''' <summary>Opens the order to view.</summary>
    Protected Overrides Sub open_row(ByVal r As DataRow)
        If Application.OpenForms().OfType(Of entag).Any Then
            msgbox_f0(" مفتوح مسبقا  ... يرجى الإغلاق قبل الاستمرار")
            Exit Sub
        End If
        SQLstr_entag = "SELECT * FROM entag WHERE id_ky = @id_ky"
        SQLstr_sub_entag1 = "SELECT * FROM sub_entag1 WHERE id_ky = @id_ky"
        SQLstr_sub_entag2 = "SELECT * FROM sub_entag2 WHERE id_ky_ent = @id_ky"
        entag.id_ky.Text = r("id_ky").ToString
        entag.hala.Text = "view"
        entag.hala2.Text = "عرض"
        entag.MdiParent = g_mainform
        entag.Show()
        entag.t_Open_entag()
        entag.lok_b()
    End Sub
End Class
