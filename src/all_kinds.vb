''' <summary>The items; a double-click opens the item card.</summary>
Public Class all_kinds
    Inherits list_f

    Public Sub New()
        MyBase.New()
        PanelD.Visible = False
        Text = "البضاعة - الأصناف"
    End Sub

    Protected Overrides Sub rep_sql(ByVal cmd As SqlClient.SqlCommand)
        cmd.CommandText = "SELECT k_code AS [الكود], k_name AS [الصنف], k_kind1 AS [التصنيف 1], k_kind2 AS [التصنيف 2], kham01 AS [النوع], k_tax_valu AS [الضريبة] FROM kinds" &
            " WHERE k_code LIKE '%' + @s1 + '%' OR k_name LIKE '%' + @s1 + '%' ORDER BY k_code"
    End Sub

    Protected Overrides Sub open_row(ByVal r As DataRow)
        If Application.OpenForms().OfType(Of kinds).Any Then
            msgbox_f0(" مفتوح مسبقا  ... يرجى الإغلاق قبل الاستمرار")
            Exit Sub
        End If
        kinds.MdiParent = g_mainform
        kinds.hala.Text = "edit"
        kinds.hala2.Text = "تعديل صنف"
        kinds.Show()
        kinds.k_code.Text = r(0).ToString
        sql_kind_first = "SELECT * FROM kinds_frist_r WHERE k_code=@k_code"
        sql_kind_units = "SELECT * FROM kinds_units WHERE k_code=@k_code"
        kinds.k_open()
    End Sub
End Class
