Imports System.Data.SqlClient
Imports DevExpress.Utils
Imports DevExpress.XtraReports.UI

''' <summary>
''' Barcode labels of a purchase invoice: k_open lists the rows of str_bar in dg (the caller maps
''' the columns); Button1 prints countt labels of each row on the user's barcode printer.
''' </summary>
Public Class p_parcode

    Public Sub k_open()
        Try
            Dim dt As New DataTable
            Using da As New SqlDataAdapter(str_bar, Conn.ConnectionString)
                da.Fill(dt)
            End Using
            dg.DataSource = dt
        Catch ex As Exception
            msgbox_f0("حدث خطأ غير معروف أثناء قراءة البيانات")
        End Try
    End Sub

    Private Sub Button1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button1.Click
        dg.EndEdit()
        Dim t As New DataTable("labels")
        t.Columns.Add("k_name") : t.Columns.Add("price") : t.Columns.Add("barcode")
        For Each r As DataGridViewRow In dg.Rows
            For i = 1 To CInt(Val(NZ(r.Cells("countt").Value)))
                t.Rows.Add(r.Cells("k_name0").Value, r.Cells("k_unit_price10").Value, r.Cells("k_unit_barcode0").Value)
            Next
        Next
        If t.Rows.Count = 0 Then
            msgbox_f0("لا توجد ملصقات للطباعة")
            Exit Sub
        End If
        Dim rep As New XtraReport With {.DataSource = t}
        Dim band As New DetailBand With {.HeightF = 100}
        Dim y As Single = 0
        For Each c As XRControl In New XRControl() {New XRLabel, New XRLabel, New XRBarCode}
            c.DataBindings.Add(New XRBinding("Text", Nothing, t.Columns(band.Controls.Count).ColumnName))
            c.LocationFloat = New PointFloat(0, y)
            c.SizeF = New SizeF(200, If(TypeOf c Is XRBarCode, 50, 20))
            band.Controls.Add(c)
            y += c.SizeF.Height
        Next
        rep.Bands.Add(band)
        Using cn As New SqlConnection(Conn.ConnectionString), cmd As New SqlCommand("SELECT par_printer FROM users WHERE U_username=@u", cn)
            cmd.Parameters.AddWithValue("@u", My.Settings.user_in)
            cn.Open()
            rep.PrinterName = Convert.ToString(cmd.ExecuteScalar)
        End Using
        If p_v_t Then rep.ShowPreview() Else rep.Print()
    End Sub
End Class
