<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class f_re_purch_rol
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.ReportHeader = New DevExpress.XtraReports.UI.ReportHeaderBand()
        Me.Pic = New DevExpress.XtraReports.UI.XRPictureBox()
        Me.Lbl1 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Lbl16 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel1 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel2 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Lbl2 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrBar1 = New DevExpress.XtraReports.UI.XRBarCode()
        Me.XrLabel3 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Lbl3 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel4 = New DevExpress.XtraReports.UI.XRLabel()
        Me.ac_name = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel5 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel6 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel7 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel8 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Detail = New DevExpress.XtraReports.UI.DetailBand()
        Me.sf_k_name = New DevExpress.XtraReports.UI.XRLabel()
        Me.sf_count = New DevExpress.XtraReports.UI.XRLabel()
        Me.sf_sale = New DevExpress.XtraReports.UI.XRLabel()
        Me.sf_total = New DevExpress.XtraReports.UI.XRLabel()
        Me.GroupFooter1 = New DevExpress.XtraReports.UI.GroupFooterBand()
        Me.XrLabel9 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Lbl8 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel10 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Lbl10 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel11 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Lbl11 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel12 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Lbl9 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel13 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Lbl6 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel14 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Lbl4 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel15 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Lbl5 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel16 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Lbl12 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel17 = New DevExpress.XtraReports.UI.XRLabel()
        Me.user = New DevExpress.XtraReports.UI.XRLabel()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'ReportHeader
        '
        Me.ReportHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Pic, Me.Lbl1, Me.Lbl16, Me.XrLabel1, Me.XrLabel2, Me.Lbl2, Me.XrBar1, Me.XrLabel3, Me.Lbl3, Me.XrLabel4, Me.ac_name, Me.XrLabel5, Me.XrLabel6, Me.XrLabel7, Me.XrLabel8})
        Me.ReportHeader.HeightF = 680.0!
        Me.ReportHeader.Name = "ReportHeader"
        '
        'Pic
        '
        Me.Pic.LocationFloat = New DevExpress.Utils.PointFloat(300.0!, 0.0!)
        Me.Pic.Name = "Pic"
        Me.Pic.SizeF = New System.Drawing.SizeF(200.0!, 150.0!)
        Me.Pic.Sizing = DevExpress.XtraPrinting.ImageSizeMode.StretchImage
        '
        'Lbl1
        '
        Me.Lbl1.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 160.0!)
        Me.Lbl1.Name = "Lbl1"
        Me.Lbl1.SizeF = New System.Drawing.SizeF(800.0!, 60.0!)
        '
        'Lbl16
        '
        Me.Lbl16.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 220.0!)
        Me.Lbl16.Name = "Lbl16"
        Me.Lbl16.SizeF = New System.Drawing.SizeF(800.0!, 50.0!)
        '
        'XrLabel1
        '
        Me.XrLabel1.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 275.0!)
        Me.XrLabel1.Name = "XrLabel1"
        Me.XrLabel1.SizeF = New System.Drawing.SizeF(800.0!, 55.0!)
        Me.XrLabel1.Text = "مردودات مشتريات"
        '
        'XrLabel2
        '
        Me.XrLabel2.LocationFloat = New DevExpress.Utils.PointFloat(500.0!, 335.0!)
        Me.XrLabel2.Name = "XrLabel2"
        Me.XrLabel2.SizeF = New System.Drawing.SizeF(300.0!, 55.0!)
        Me.XrLabel2.Text = "رقم الفاتورة"
        '
        'Lbl2
        '
        Me.Lbl2.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 335.0!)
        Me.Lbl2.Name = "Lbl2"
        Me.Lbl2.SizeF = New System.Drawing.SizeF(500.0!, 55.0!)
        '
        'XrBar1
        '
        Me.XrBar1.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 395.0!)
        Me.XrBar1.Name = "XrBar1"
        Me.XrBar1.SizeF = New System.Drawing.SizeF(800.0!, 100.0!)
        Me.XrBar1.Symbology = New DevExpress.XtraPrinting.BarCode.Code128Generator()
        '
        'XrLabel3
        '
        Me.XrLabel3.LocationFloat = New DevExpress.Utils.PointFloat(500.0!, 500.0!)
        Me.XrLabel3.Name = "XrLabel3"
        Me.XrLabel3.SizeF = New System.Drawing.SizeF(300.0!, 55.0!)
        Me.XrLabel3.Text = "التاريخ"
        '
        'Lbl3
        '
        Me.Lbl3.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 500.0!)
        Me.Lbl3.Name = "Lbl3"
        Me.Lbl3.SizeF = New System.Drawing.SizeF(500.0!, 55.0!)
        '
        'XrLabel4
        '
        Me.XrLabel4.LocationFloat = New DevExpress.Utils.PointFloat(500.0!, 560.0!)
        Me.XrLabel4.Name = "XrLabel4"
        Me.XrLabel4.SizeF = New System.Drawing.SizeF(300.0!, 55.0!)
        Me.XrLabel4.Text = "المورد"
        '
        'ac_name
        '
        Me.ac_name.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 560.0!)
        Me.ac_name.Name = "ac_name"
        Me.ac_name.SizeF = New System.Drawing.SizeF(500.0!, 55.0!)
        '
        'XrLabel5
        '
        Me.XrLabel5.LocationFloat = New DevExpress.Utils.PointFloat(440.0!, 620.0!)
        Me.XrLabel5.Name = "XrLabel5"
        Me.XrLabel5.SizeF = New System.Drawing.SizeF(360.0!, 55.0!)
        Me.XrLabel5.Text = "الصنف"
        '
        'XrLabel6
        '
        Me.XrLabel6.LocationFloat = New DevExpress.Utils.PointFloat(300.0!, 620.0!)
        Me.XrLabel6.Name = "XrLabel6"
        Me.XrLabel6.SizeF = New System.Drawing.SizeF(140.0!, 55.0!)
        Me.XrLabel6.Text = "الكمية"
        '
        'XrLabel7
        '
        Me.XrLabel7.LocationFloat = New DevExpress.Utils.PointFloat(150.0!, 620.0!)
        Me.XrLabel7.Name = "XrLabel7"
        Me.XrLabel7.SizeF = New System.Drawing.SizeF(150.0!, 55.0!)
        Me.XrLabel7.Text = "السعر"
        '
        'XrLabel8
        '
        Me.XrLabel8.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 620.0!)
        Me.XrLabel8.Name = "XrLabel8"
        Me.XrLabel8.SizeF = New System.Drawing.SizeF(150.0!, 55.0!)
        Me.XrLabel8.Text = "الإجمالي"
        '
        'Detail
        '
        Me.Detail.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.sf_k_name, Me.sf_count, Me.sf_sale, Me.sf_total})
        Me.Detail.HeightF = 60.0!
        Me.Detail.Name = "Detail"
        '
        'sf_k_name
        '
        Me.sf_k_name.LocationFloat = New DevExpress.Utils.PointFloat(440.0!, 0.0!)
        Me.sf_k_name.Name = "sf_k_name"
        Me.sf_k_name.SizeF = New System.Drawing.SizeF(360.0!, 60.0!)
        '
        'sf_count
        '
        Me.sf_count.LocationFloat = New DevExpress.Utils.PointFloat(300.0!, 0.0!)
        Me.sf_count.Name = "sf_count"
        Me.sf_count.SizeF = New System.Drawing.SizeF(140.0!, 60.0!)
        '
        'sf_sale
        '
        Me.sf_sale.LocationFloat = New DevExpress.Utils.PointFloat(150.0!, 0.0!)
        Me.sf_sale.Name = "sf_sale"
        Me.sf_sale.SizeF = New System.Drawing.SizeF(150.0!, 60.0!)
        '
        'sf_total
        '
        Me.sf_total.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 0.0!)
        Me.sf_total.Name = "sf_total"
        Me.sf_total.SizeF = New System.Drawing.SizeF(150.0!, 60.0!)
        '
        'GroupFooter1
        '
        Me.GroupFooter1.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrLabel9, Me.Lbl8, Me.XrLabel10, Me.Lbl10, Me.XrLabel11, Me.Lbl11, Me.XrLabel12, Me.Lbl9, Me.XrLabel13, Me.Lbl6, Me.XrLabel14, Me.Lbl4, Me.XrLabel15, Me.Lbl5, Me.XrLabel16, Me.Lbl12, Me.XrLabel17, Me.user})
        Me.GroupFooter1.HeightF = 550.0!
        Me.GroupFooter1.Name = "GroupFooter1"
        '
        'XrLabel9
        '
        Me.XrLabel9.LocationFloat = New DevExpress.Utils.PointFloat(500.0!, 10.0!)
        Me.XrLabel9.Name = "XrLabel9"
        Me.XrLabel9.SizeF = New System.Drawing.SizeF(300.0!, 55.0!)
        Me.XrLabel9.Text = "الإجمالي"
        '
        'Lbl8
        '
        Me.Lbl8.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 10.0!)
        Me.Lbl8.Name = "Lbl8"
        Me.Lbl8.SizeF = New System.Drawing.SizeF(500.0!, 55.0!)
        '
        'XrLabel10
        '
        Me.XrLabel10.LocationFloat = New DevExpress.Utils.PointFloat(500.0!, 70.0!)
        Me.XrLabel10.Name = "XrLabel10"
        Me.XrLabel10.SizeF = New System.Drawing.SizeF(300.0!, 55.0!)
        Me.XrLabel10.Text = "الخصم"
        '
        'Lbl10
        '
        Me.Lbl10.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 70.0!)
        Me.Lbl10.Name = "Lbl10"
        Me.Lbl10.SizeF = New System.Drawing.SizeF(500.0!, 55.0!)
        '
        'XrLabel11
        '
        Me.XrLabel11.LocationFloat = New DevExpress.Utils.PointFloat(500.0!, 130.0!)
        Me.XrLabel11.Name = "XrLabel11"
        Me.XrLabel11.SizeF = New System.Drawing.SizeF(300.0!, 55.0!)
        Me.XrLabel11.Text = "الصافي"
        '
        'Lbl11
        '
        Me.Lbl11.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 130.0!)
        Me.Lbl11.Name = "Lbl11"
        Me.Lbl11.SizeF = New System.Drawing.SizeF(500.0!, 55.0!)
        '
        'XrLabel12
        '
        Me.XrLabel12.LocationFloat = New DevExpress.Utils.PointFloat(500.0!, 190.0!)
        Me.XrLabel12.Name = "XrLabel12"
        Me.XrLabel12.SizeF = New System.Drawing.SizeF(300.0!, 55.0!)
        Me.XrLabel12.Text = "المدفوع"
        '
        'Lbl9
        '
        Me.Lbl9.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 190.0!)
        Me.Lbl9.Name = "Lbl9"
        Me.Lbl9.SizeF = New System.Drawing.SizeF(500.0!, 55.0!)
        '
        'XrLabel13
        '
        Me.XrLabel13.LocationFloat = New DevExpress.Utils.PointFloat(500.0!, 250.0!)
        Me.XrLabel13.Name = "XrLabel13"
        Me.XrLabel13.SizeF = New System.Drawing.SizeF(300.0!, 55.0!)
        Me.XrLabel13.Text = "الباقي"
        '
        'Lbl6
        '
        Me.Lbl6.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 250.0!)
        Me.Lbl6.Name = "Lbl6"
        Me.Lbl6.SizeF = New System.Drawing.SizeF(500.0!, 55.0!)
        '
        'XrLabel14
        '
        Me.XrLabel14.LocationFloat = New DevExpress.Utils.PointFloat(500.0!, 310.0!)
        Me.XrLabel14.Name = "XrLabel14"
        Me.XrLabel14.SizeF = New System.Drawing.SizeF(300.0!, 55.0!)
        Me.XrLabel14.Text = "نقدا"
        '
        'Lbl4
        '
        Me.Lbl4.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 310.0!)
        Me.Lbl4.Name = "Lbl4"
        Me.Lbl4.SizeF = New System.Drawing.SizeF(500.0!, 55.0!)
        '
        'XrLabel15
        '
        Me.XrLabel15.LocationFloat = New DevExpress.Utils.PointFloat(500.0!, 370.0!)
        Me.XrLabel15.Name = "XrLabel15"
        Me.XrLabel15.SizeF = New System.Drawing.SizeF(300.0!, 55.0!)
        Me.XrLabel15.Text = "شبكة"
        '
        'Lbl5
        '
        Me.Lbl5.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 370.0!)
        Me.Lbl5.Name = "Lbl5"
        Me.Lbl5.SizeF = New System.Drawing.SizeF(500.0!, 55.0!)
        '
        'XrLabel16
        '
        Me.XrLabel16.LocationFloat = New DevExpress.Utils.PointFloat(500.0!, 430.0!)
        Me.XrLabel16.Name = "XrLabel16"
        Me.XrLabel16.SizeF = New System.Drawing.SizeF(300.0!, 55.0!)
        Me.XrLabel16.Text = "عدد القطع"
        '
        'Lbl12
        '
        Me.Lbl12.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 430.0!)
        Me.Lbl12.Name = "Lbl12"
        Me.Lbl12.SizeF = New System.Drawing.SizeF(500.0!, 55.0!)
        '
        'XrLabel17
        '
        Me.XrLabel17.LocationFloat = New DevExpress.Utils.PointFloat(500.0!, 490.0!)
        Me.XrLabel17.Name = "XrLabel17"
        Me.XrLabel17.SizeF = New System.Drawing.SizeF(300.0!, 55.0!)
        Me.XrLabel17.Text = "المستخدم"
        '
        'user
        '
        Me.user.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 490.0!)
        Me.user.Name = "user"
        Me.user.SizeF = New System.Drawing.SizeF(500.0!, 55.0!)
        '
        'f_re_purch_rol
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.ReportHeader, Me.Detail, Me.GroupFooter1})
        Me.Margins = New System.Drawing.Printing.Margins(0, 0, 0, 0)
        Me.PageWidth = 800
        Me.PaperKind = System.Drawing.Printing.PaperKind.Custom
        Me.ReportUnit = DevExpress.XtraReports.UI.ReportUnit.TenthsOfAMillimeter
        Me.RightToLeft = DevExpress.XtraReports.UI.RightToLeft.Yes
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Friend WithEvents ReportHeader As DevExpress.XtraReports.UI.ReportHeaderBand
    Friend WithEvents Pic As DevExpress.XtraReports.UI.XRPictureBox
    Friend WithEvents Lbl1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Lbl16 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Lbl2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrBar1 As DevExpress.XtraReports.UI.XRBarCode
    Friend WithEvents XrLabel3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Lbl3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel4 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents ac_name As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel5 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel6 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel7 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel8 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Detail As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents sf_k_name As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents sf_count As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents sf_sale As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents sf_total As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupFooter1 As DevExpress.XtraReports.UI.GroupFooterBand
    Friend WithEvents XrLabel9 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Lbl8 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel10 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Lbl10 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel11 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Lbl11 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel12 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Lbl9 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel13 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Lbl6 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel14 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Lbl4 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel15 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Lbl5 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel16 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Lbl12 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel17 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents user As DevExpress.XtraReports.UI.XRLabel
End Class
