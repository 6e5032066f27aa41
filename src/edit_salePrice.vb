''' <summary>Sale prices and cost of each item unit, edited in the grid.</summary>
Public Class edit_salePrice
    Inherits list_f

    Public Sub New()
        MyBase.New()
        PanelD.Visible = False
        Button1.Visible = True
        Text = "تعديل اسعار البيع للأصناف"
    End Sub

    Protected Overrides Sub rep_sql(ByVal cmd As SqlClient.SqlCommand)
        cmd.CommandText = "SELECT oto, k_code, k_unit_name, k_unit_barcode, k_unit_price1, k_unit_price2, k_unit_price3, k_uint_puy FROM kinds_units WHERE k_code LIKE '%' + @s1 + '%' OR k_unit_barcode LIKE '%' + @s1 + '%' ORDER BY k_code, k_unit_nom"
    End Sub
End Class
