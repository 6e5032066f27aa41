<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class re_sale_rol
    Inherits DevExpress.XtraReports.UI.XtraReport

    'XtraReport overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Designer
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()

        Me.TopMargin = New DevExpress.XtraReports.UI.TopMarginBand()
        Me.ReportHeader = New DevExpress.XtraReports.UI.ReportHeaderBand()
        Me.Pic = New DevExpress.XtraReports.UI.XRPictureBox()
        Me.Lbl1 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Lbl16 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel1 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Lbl2 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrBar1 = New DevExpress.XtraReports.UI.XRBarCode()
        Me.Lbl3 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel2 = New DevExpress.XtraReports.UI.XRLabel()
        Me.ac_name = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel3 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel4 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel5 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel6 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Detail = New DevExpress.XtraReports.UI.DetailBand()
        Me.sf_k_name = New DevExpress.XtraReports.UI.XRLabel()
        Me.sf_count = New DevExpress.XtraReports.UI.XRLabel()
        Me.sf_sale = New DevExpress.XtraReports.UI.XRLabel()
        Me.sf_total = New DevExpress.XtraReports.UI.XRLabel()
        Me.GroupFooter1 = New DevExpress.XtraReports.UI.GroupFooterBand()
        Me.XrLabel7 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Lbl8 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel8 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Lbl10 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel9 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Lbl11 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel10 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Lbl12 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel11 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Lbl4 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel12 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Lbl5 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel13 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Lbl9 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel14 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Lbl6 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel15 = New DevExpress.XtraReports.UI.XRLabel()
        Me.user = New DevExpress.XtraReports.UI.XRLabel()
        Me.BottomMargin = New DevExpress.XtraReports.UI.BottomMarginBand()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'TopMargin
        '
        Me.TopMargin.HeightF = 10.0!
        Me.TopMargin.Name = "TopMargin"
        '
        'Pic
        '
        Me.Pic.LocationFloat = New DevExpress.Utils.PointFloat(90.0!, 0.0!)
        Me.Pic.Name = "Pic"
        Me.Pic.SizeF = New System.Drawing.SizeF(100.0!, 50.0!)
        '
        'Lbl1
        '
        Me.Lbl1.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 50.0!)
        Me.Lbl1.Name = "Lbl1"
        Me.Lbl1.SizeF = New System.Drawing.SizeF(280.0!, 25.0!)
        '
        'Lbl16
        '
        Me.Lbl16.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 75.0!)
        Me.Lbl16.Name = "Lbl16"
        Me.Lbl16.SizeF = New System.Drawing.SizeF(280.0!, 25.0!)
        '
        'XrLabel1
        '
        Me.XrLabel1.LocationFloat = New DevExpress.Utils.PointFloat(180.0!, 100.0!)
        Me.XrLabel1.Name = "XrLabel1"
        Me.XrLabel1.SizeF = New System.Drawing.SizeF(100.0!, 25.0!)
        Me.XrLabel1.Text = "رقم"
        '
        'Lbl2
        '
        Me.Lbl2.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 100.0!)
        Me.Lbl2.Name = "Lbl2"
        Me.Lbl2.SizeF = New System.Drawing.SizeF(180.0!, 25.0!)
        '
        'XrBar1
        '
        Me.XrBar1.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 125.0!)
        Me.XrBar1.Name = "XrBar1"
        Me.XrBar1.SizeF = New System.Drawing.SizeF(280.0!, 30.0!)
        '
        'Lbl3
        '
        Me.Lbl3.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 155.0!)
        Me.Lbl3.Name = "Lbl3"
        Me.Lbl3.SizeF = New System.Drawing.SizeF(280.0!, 25.0!)
        '
        'XrLabel2
        '
        Me.XrLabel2.LocationFloat = New DevExpress.Utils.PointFloat(180.0!, 180.0!)
        Me.XrLabel2.Name = "XrLabel2"
        Me.XrLabel2.SizeF = New System.Drawing.SizeF(100.0!, 25.0!)
        Me.XrLabel2.Text = "العميل"
        '
        'ac_name
        '
        Me.ac_name.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 180.0!)
        Me.ac_name.Name = "ac_name"
        Me.ac_name.SizeF = New System.Drawing.SizeF(180.0!, 25.0!)
        '
        'XrLabel3
        '
        Me.XrLabel3.LocationFloat = New DevExpress.Utils.PointFloat(160.0!, 205.0!)
        Me.XrLabel3.Name = "XrLabel3"
        Me.XrLabel3.SizeF = New System.Drawing.SizeF(120.0!, 25.0!)
        Me.XrLabel3.Text = "الصنف"
        '
        'XrLabel4
        '
        Me.XrLabel4.LocationFloat = New DevExpress.Utils.PointFloat(110.0!, 205.0!)
        Me.XrLabel4.Name = "XrLabel4"
        Me.XrLabel4.SizeF = New System.Drawing.SizeF(50.0!, 25.0!)
        Me.XrLabel4.Text = "الكمية"
        '
        'XrLabel5
        '
        Me.XrLabel5.LocationFloat = New DevExpress.Utils.PointFloat(55.0!, 205.0!)
        Me.XrLabel5.Name = "XrLabel5"
        Me.XrLabel5.SizeF = New System.Drawing.SizeF(55.0!, 25.0!)
        Me.XrLabel5.Text = "السعر"
        '
        'XrLabel6
        '
        Me.XrLabel6.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 205.0!)
        Me.XrLabel6.Name = "XrLabel6"
        Me.XrLabel6.SizeF = New System.Drawing.SizeF(55.0!, 25.0!)
        Me.XrLabel6.Text = "الإجمالي"
        '
        'ReportHeader
        '
        Me.ReportHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Pic, Me.Lbl1, Me.Lbl16, Me.XrLabel1, Me.Lbl2, Me.XrBar1, Me.Lbl3, Me.XrLabel2, Me.ac_name, Me.XrLabel3, Me.XrLabel4, Me.XrLabel5, Me.XrLabel6})
        Me.ReportHeader.HeightF = 230.0!
        Me.ReportHeader.Name = "ReportHeader"
        '
        'sf_k_name
        '
        Me.sf_k_name.LocationFloat = New DevExpress.Utils.PointFloat(160.0!, 0.0!)
        Me.sf_k_name.Name = "sf_k_name"
        Me.sf_k_name.SizeF = New System.Drawing.SizeF(120.0!, 25.0!)
        '
        'sf_count
        '
        Me.sf_count.LocationFloat = New DevExpress.Utils.PointFloat(110.0!, 0.0!)
        Me.sf_count.Name = "sf_count"
        Me.sf_count.SizeF = New System.Drawing.SizeF(50.0!, 25.0!)
        '
        'sf_sale
        '
        Me.sf_sale.LocationFloat = New DevExpress.Utils.PointFloat(55.0!, 0.0!)
        Me.sf_sale.Name = "sf_sale"
        Me.sf_sale.SizeF = New System.Drawing.SizeF(55.0!, 25.0!)
        '
        'sf_total
        '
        Me.sf_total.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 0.0!)
        Me.sf_total.Name = "sf_total"
        Me.sf_total.SizeF = New System.Drawing.SizeF(55.0!, 25.0!)
        '
        'Detail
        '
        Me.Detail.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.sf_k_name, Me.sf_count, Me.sf_sale, Me.sf_total})
        Me.Detail.HeightF = 25.0!
        Me.Detail.Name = "Detail"
        '
        'XrLabel7
        '
        Me.XrLabel7.LocationFloat = New DevExpress.Utils.PointFloat(160.0!, 0.0!)
        Me.XrLabel7.Name = "XrLabel7"
        Me.XrLabel7.SizeF = New System.Drawing.SizeF(120.0!, 25.0!)
        Me.XrLabel7.Text = "الإجمالي"
        '
        'Lbl8
        '
        Me.Lbl8.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 0.0!)
        Me.Lbl8.Name = "Lbl8"
        Me.Lbl8.SizeF = New System.Drawing.SizeF(160.0!, 25.0!)
        '
        'XrLabel8
        '
        Me.XrLabel8.LocationFloat = New DevExpress.Utils.PointFloat(160.0!, 25.0!)
        Me.XrLabel8.Name = "XrLabel8"
        Me.XrLabel8.SizeF = New System.Drawing.SizeF(120.0!, 25.0!)
        Me.XrLabel8.Text = "الخصم"
        '
        'Lbl10
        '
        Me.Lbl10.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 25.0!)
        Me.Lbl10.Name = "Lbl10"
        Me.Lbl10.SizeF = New System.Drawing.SizeF(160.0!, 25.0!)
        '
        'XrLabel9
        '
        Me.XrLabel9.LocationFloat = New DevExpress.Utils.PointFloat(160.0!, 50.0!)
        Me.XrLabel9.Name = "XrLabel9"
        Me.XrLabel9.SizeF = New System.Drawing.SizeF(120.0!, 25.0!)
        Me.XrLabel9.Text = "الصافي"
        '
        'Lbl11
        '
        Me.Lbl11.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 50.0!)
        Me.Lbl11.Name = "Lbl11"
        Me.Lbl11.SizeF = New System.Drawing.SizeF(160.0!, 25.0!)
        '
        'XrLabel10
        '
        Me.XrLabel10.LocationFloat = New DevExpress.Utils.PointFloat(160.0!, 75.0!)
        Me.XrLabel10.Name = "XrLabel10"
        Me.XrLabel10.SizeF = New System.Drawing.SizeF(120.0!, 25.0!)
        Me.XrLabel10.Text = "عدد الوحدات"
        '
        'Lbl12
        '
        Me.Lbl12.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 75.0!)
        Me.Lbl12.Name = "Lbl12"
        Me.Lbl12.SizeF = New System.Drawing.SizeF(160.0!, 25.0!)
        '
        'XrLabel11
        '
        Me.XrLabel11.LocationFloat = New DevExpress.Utils.PointFloat(160.0!, 100.0!)
        Me.XrLabel11.Name = "XrLabel11"
        Me.XrLabel11.SizeF = New System.Drawing.SizeF(120.0!, 25.0!)
        Me.XrLabel11.Text = "نقدي"
        '
        'Lbl4
        '
        Me.Lbl4.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 100.0!)
        Me.Lbl4.Name = "Lbl4"
        Me.Lbl4.SizeF = New System.Drawing.SizeF(160.0!, 25.0!)
        '
        'XrLabel12
        '
        Me.XrLabel12.LocationFloat = New DevExpress.Utils.PointFloat(160.0!, 125.0!)
        Me.XrLabel12.Name = "XrLabel12"
        Me.XrLabel12.SizeF = New System.Drawing.SizeF(120.0!, 25.0!)
        Me.XrLabel12.Text = "شبكة"
        '
        'Lbl5
        '
        Me.Lbl5.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 125.0!)
        Me.Lbl5.Name = "Lbl5"
        Me.Lbl5.SizeF = New System.Drawing.SizeF(160.0!, 25.0!)
        '
        'XrLabel13
        '
        Me.XrLabel13.LocationFloat = New DevExpress.Utils.PointFloat(160.0!, 150.0!)
        Me.XrLabel13.Name = "XrLabel13"
        Me.XrLabel13.SizeF = New System.Drawing.SizeF(120.0!, 25.0!)
        Me.XrLabel13.Text = "المدفوع"
        '
        'Lbl9
        '
        Me.Lbl9.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 150.0!)
        Me.Lbl9.Name = "Lbl9"
        Me.Lbl9.SizeF = New System.Drawing.SizeF(160.0!, 25.0!)
        '
        'XrLabel14
        '
        Me.XrLabel14.LocationFloat = New DevExpress.Utils.PointFloat(160.0!, 175.0!)
        Me.XrLabel14.Name = "XrLabel14"
        Me.XrLabel14.SizeF = New System.Drawing.SizeF(120.0!, 25.0!)
        Me.XrLabel14.Text = "المتبقي"
        '
        'Lbl6
        '
        Me.Lbl6.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 175.0!)
        Me.Lbl6.Name = "Lbl6"
        Me.Lbl6.SizeF = New System.Drawing.SizeF(160.0!, 25.0!)
        '
        'XrLabel15
        '
        Me.XrLabel15.LocationFloat = New DevExpress.Utils.PointFloat(160.0!, 200.0!)
        Me.XrLabel15.Name = "XrLabel15"
        Me.XrLabel15.SizeF = New System.Drawing.SizeF(120.0!, 25.0!)
        Me.XrLabel15.Text = "المستخدم"
        '
        'user
        '
        Me.user.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 200.0!)
        Me.user.Name = "user"
        Me.user.SizeF = New System.Drawing.SizeF(160.0!, 25.0!)
        '
        'GroupFooter1
        '
        Me.GroupFooter1.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrLabel7, Me.Lbl8, Me.XrLabel8, Me.Lbl10, Me.XrLabel9, Me.Lbl11, Me.XrLabel10, Me.Lbl12, Me.XrLabel11, Me.Lbl4, Me.XrLabel12, Me.Lbl5, Me.XrLabel13, Me.Lbl9, Me.XrLabel14, Me.Lbl6, Me.XrLabel15, Me.user})
        Me.GroupFooter1.HeightF = 250.0!
        Me.GroupFooter1.Name = "GroupFooter1"
        '
        'BottomMargin
        '
        Me.BottomMargin.HeightF = 10.0!
        Me.BottomMargin.Name = "BottomMargin"
        '
        're_sale_rol
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.TopMargin, Me.ReportHeader, Me.Detail, Me.GroupFooter1, Me.BottomMargin})
        Me.PageWidth = 280
        Me.RightToLeft = DevExpress.XtraReports.UI.RightToLeft.Yes
        Me.Version = "16.2"
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Friend WithEvents BottomMargin As DevExpress.XtraReports.UI.BottomMarginBand
    Friend WithEvents GroupFooter1 As DevExpress.XtraReports.UI.GroupFooterBand
    Friend WithEvents Detail As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents ReportHeader As DevExpress.XtraReports.UI.ReportHeaderBand
    Friend WithEvents TopMargin As DevExpress.XtraReports.UI.TopMarginBand
    Friend WithEvents Pic As DevExpress.XtraReports.UI.XRPictureBox
    Friend WithEvents Lbl1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Lbl16 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Lbl2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrBar1 As DevExpress.XtraReports.UI.XRBarCode
    Friend WithEvents Lbl3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents ac_name As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel4 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel5 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel6 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents sf_k_name As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents sf_count As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents sf_sale As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents sf_total As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel7 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Lbl8 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel8 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Lbl10 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel9 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Lbl11 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel10 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Lbl12 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel11 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Lbl4 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel12 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Lbl5 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel13 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Lbl9 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel14 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Lbl6 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel15 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents user As DevExpress.XtraReports.UI.XRLabel
End Class
