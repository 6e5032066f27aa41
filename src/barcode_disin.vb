Imports System.Data.SqlClient
Imports DevExpress.XtraReports.UI
''' <summary>Barcode labels: item name, price and barcode of a unit, as many as asked.</summary>
Public Class barcode_disin
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim t As New DataTable("Table")
        Dim da As New SqlDataAdapter("SELECT TOP 1 k_name, k_unit_price1, k_unit_barcode FROM f_in WHERE k_unit_barcode=@b", Conn)
        da.SelectCommand.Parameters.AddWithValue("@b", k_unit_barcode.Text)
        da.Fill(t)
        If t.Rows.Count = 0 Then
            msgbox_f0("هذا الباركود غير موجود")
            Exit Sub
        End If
        For i = 2 To Val(countt.Text)
            t.ImportRow(t.Rows(0))
        Next
        Dim r As New XtraReport, d As New DetailBand
        Dim k_name As New XRLabel, price As New XRLabel With {.LocationFloat = New DevExpress.Utils.PointFloat(0, 20)}
        Dim bc As New XRBarCode With {.LocationFloat = New DevExpress.Utils.PointFloat(0, 40), .Symbology = New DevExpress.XtraPrinting.BarCode.Code128Generator}
        k_name.DataBindings.Add(New XRBinding("Text", t, "k_name"))
        price.DataBindings.Add(New XRBinding("Text", t, "k_unit_price1"))
        bc.DataBindings.Add(New XRBinding("Text", t, "k_unit_barcode"))
        d.Controls.AddRange({k_name, price, bc})
        r.Bands.Add(d)
        r.DataSource = t
        r.ShowPreview()
    End Sub
End Class
