<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class f_purch_a4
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
        Me.copmpany_a = New DevExpress.XtraReports.UI.XRLabel()
        Me.eta = New DevExpress.XtraReports.UI.XRLabel()
        Me.copmpany_e = New DevExpress.XtraReports.UI.XRLabel()
        Me.ete = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel1 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel2 = New DevExpress.XtraReports.UI.XRLabel()
        Me.fs_code = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel3 = New DevExpress.XtraReports.UI.XRLabel()
        Me.fs_date = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel4 = New DevExpress.XtraReports.UI.XRLabel()
        Me.ac_name = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel5 = New DevExpress.XtraReports.UI.XRLabel()
        Me.user_name = New DevExpress.XtraReports.UI.XRLabel()
        Me.PageHeader = New DevExpress.XtraReports.UI.PageHeaderBand()
        Me.XrLabel6 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel7 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel8 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel9 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel10 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel11 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Detail = New DevExpress.XtraReports.UI.DetailBand()
        Me.sf_k_name = New DevExpress.XtraReports.UI.XRLabel()
        Me.sf_count = New DevExpress.XtraReports.UI.XRLabel()
        Me.sf_sale = New DevExpress.XtraReports.UI.XRLabel()
        Me.sf_a_total = New DevExpress.XtraReports.UI.XRLabel()
        Me.sf_tax = New DevExpress.XtraReports.UI.XRLabel()
        Me.sf_total = New DevExpress.XtraReports.UI.XRLabel()
        Me.GroupFooter1 = New DevExpress.XtraReports.UI.GroupFooterBand()
        Me.XrLabel12 = New DevExpress.XtraReports.UI.XRLabel()
        Me.fs_total = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel13 = New DevExpress.XtraReports.UI.XRLabel()
        Me.fs_khasm_c = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel14 = New DevExpress.XtraReports.UI.XRLabel()
        Me.fs_madfo = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel15 = New DevExpress.XtraReports.UI.XRLabel()
        Me.fs_baki = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel16 = New DevExpress.XtraReports.UI.XRLabel()
        Me.fs_memo = New DevExpress.XtraReports.UI.XRLabel()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'ReportHeader
        '
        Me.ReportHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Pic, Me.copmpany_a, Me.eta, Me.copmpany_e, Me.ete, Me.XrLabel1, Me.XrLabel2, Me.fs_code, Me.XrLabel3, Me.fs_date, Me.XrLabel4, Me.ac_name, Me.XrLabel5, Me.user_name})
        Me.ReportHeader.HeightF = 560.0!
        Me.ReportHeader.Name = "ReportHeader"
        '
        'Pic
        '
        Me.Pic.LocationFloat = New DevExpress.Utils.PointFloat(1600.0!, 0.0!)
        Me.Pic.Name = "Pic"
        Me.Pic.SizeF = New System.Drawing.SizeF(300.0!, 200.0!)
        Me.Pic.Sizing = DevExpress.XtraPrinting.ImageSizeMode.StretchImage
        '
        'copmpany_a
        '
        Me.copmpany_a.LocationFloat = New DevExpress.Utils.PointFloat(400.0!, 0.0!)
        Me.copmpany_a.Name = "copmpany_a"
        Me.copmpany_a.SizeF = New System.Drawing.SizeF(1100.0!, 70.0!)
        '
        'eta
        '
        Me.eta.LocationFloat = New DevExpress.Utils.PointFloat(400.0!, 70.0!)
        Me.eta.Name = "eta"
        Me.eta.SizeF = New System.Drawing.SizeF(1100.0!, 60.0!)
        '
        'copmpany_e
        '
        Me.copmpany_e.LocationFloat = New DevExpress.Utils.PointFloat(400.0!, 130.0!)
        Me.copmpany_e.Name = "copmpany_e"
        Me.copmpany_e.SizeF = New System.Drawing.SizeF(1100.0!, 60.0!)
        '
        'ete
        '
        Me.ete.LocationFloat = New DevExpress.Utils.PointFloat(400.0!, 190.0!)
        Me.ete.Name = "ete"
        Me.ete.SizeF = New System.Drawing.SizeF(1100.0!, 30.0!)
        '
        'XrLabel1
        '
        Me.XrLabel1.LocationFloat = New DevExpress.Utils.PointFloat(700.0!, 220.0!)
        Me.XrLabel1.Name = "XrLabel1"
        Me.XrLabel1.SizeF = New System.Drawing.SizeF(500.0!, 70.0!)
        Me.XrLabel1.Text = "فاتورة مشتريات"
        '
        'XrLabel2
        '
        Me.XrLabel2.LocationFloat = New DevExpress.Utils.PointFloat(1500.0!, 300.0!)
        Me.XrLabel2.Name = "XrLabel2"
        Me.XrLabel2.SizeF = New System.Drawing.SizeF(400.0!, 60.0!)
        Me.XrLabel2.Text = "رقم الفاتورة"
        '
        'fs_code
        '
        Me.fs_code.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 300.0!)
        Me.fs_code.Name = "fs_code"
        Me.fs_code.SizeF = New System.Drawing.SizeF(1500.0!, 60.0!)
        '
        'XrLabel3
        '
        Me.XrLabel3.LocationFloat = New DevExpress.Utils.PointFloat(1500.0!, 365.0!)
        Me.XrLabel3.Name = "XrLabel3"
        Me.XrLabel3.SizeF = New System.Drawing.SizeF(400.0!, 60.0!)
        Me.XrLabel3.Text = "التاريخ"
        '
        'fs_date
        '
        Me.fs_date.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 365.0!)
        Me.fs_date.Name = "fs_date"
        Me.fs_date.SizeF = New System.Drawing.SizeF(1500.0!, 60.0!)
        '
        'XrLabel4
        '
        Me.XrLabel4.LocationFloat = New DevExpress.Utils.PointFloat(1500.0!, 430.0!)
        Me.XrLabel4.Name = "XrLabel4"
        Me.XrLabel4.SizeF = New System.Drawing.SizeF(400.0!, 60.0!)
        Me.XrLabel4.Text = "المورد"
        '
        'ac_name
        '
        Me.ac_name.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 430.0!)
        Me.ac_name.Name = "ac_name"
        Me.ac_name.SizeF = New System.Drawing.SizeF(1500.0!, 60.0!)
        '
        'XrLabel5
        '
        Me.XrLabel5.LocationFloat = New DevExpress.Utils.PointFloat(1500.0!, 495.0!)
        Me.XrLabel5.Name = "XrLabel5"
        Me.XrLabel5.SizeF = New System.Drawing.SizeF(400.0!, 60.0!)
        Me.XrLabel5.Text = "المستخدم"
        '
        'user_name
        '
        Me.user_name.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 495.0!)
        Me.user_name.Name = "user_name"
        Me.user_name.SizeF = New System.Drawing.SizeF(1500.0!, 60.0!)
        '
        'PageHeader
        '
        Me.PageHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrLabel6, Me.XrLabel7, Me.XrLabel8, Me.XrLabel9, Me.XrLabel10, Me.XrLabel11})
        Me.PageHeader.HeightF = 60.0!
        Me.PageHeader.Name = "PageHeader"
        '
        'XrLabel6
        '
        Me.XrLabel6.LocationFloat = New DevExpress.Utils.PointFloat(1584.0!, 0.0!)
        Me.XrLabel6.Name = "XrLabel6"
        Me.XrLabel6.SizeF = New System.Drawing.SizeF(316.0!, 60.0!)
        Me.XrLabel6.Text = "الصنف"
        '
        'XrLabel7
        '
        Me.XrLabel7.LocationFloat = New DevExpress.Utils.PointFloat(1268.0!, 0.0!)
        Me.XrLabel7.Name = "XrLabel7"
        Me.XrLabel7.SizeF = New System.Drawing.SizeF(316.0!, 60.0!)
        Me.XrLabel7.Text = "الكمية"
        '
        'XrLabel8
        '
        Me.XrLabel8.LocationFloat = New DevExpress.Utils.PointFloat(952.0!, 0.0!)
        Me.XrLabel8.Name = "XrLabel8"
        Me.XrLabel8.SizeF = New System.Drawing.SizeF(316.0!, 60.0!)
        Me.XrLabel8.Text = "السعر"
        '
        'XrLabel9
        '
        Me.XrLabel9.LocationFloat = New DevExpress.Utils.PointFloat(636.0!, 0.0!)
        Me.XrLabel9.Name = "XrLabel9"
        Me.XrLabel9.SizeF = New System.Drawing.SizeF(316.0!, 60.0!)
        Me.XrLabel9.Text = "بعد الخصم"
        '
        'XrLabel10
        '
        Me.XrLabel10.LocationFloat = New DevExpress.Utils.PointFloat(320.0!, 0.0!)
        Me.XrLabel10.Name = "XrLabel10"
        Me.XrLabel10.SizeF = New System.Drawing.SizeF(316.0!, 60.0!)
        Me.XrLabel10.Text = "الضريبة"
        '
        'XrLabel11
        '
        Me.XrLabel11.LocationFloat = New DevExpress.Utils.PointFloat(4.0!, 0.0!)
        Me.XrLabel11.Name = "XrLabel11"
        Me.XrLabel11.SizeF = New System.Drawing.SizeF(316.0!, 60.0!)
        Me.XrLabel11.Text = "الإجمالي"
        '
        'Detail
        '
        Me.Detail.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.sf_k_name, Me.sf_count, Me.sf_sale, Me.sf_a_total, Me.sf_tax, Me.sf_total})
        Me.Detail.HeightF = 60.0!
        Me.Detail.Name = "Detail"
        '
        'sf_k_name
        '
        Me.sf_k_name.LocationFloat = New DevExpress.Utils.PointFloat(1584.0!, 0.0!)
        Me.sf_k_name.Name = "sf_k_name"
        Me.sf_k_name.SizeF = New System.Drawing.SizeF(316.0!, 60.0!)
        '
        'sf_count
        '
        Me.sf_count.LocationFloat = New DevExpress.Utils.PointFloat(1268.0!, 0.0!)
        Me.sf_count.Name = "sf_count"
        Me.sf_count.SizeF = New System.Drawing.SizeF(316.0!, 60.0!)
        '
        'sf_sale
        '
        Me.sf_sale.LocationFloat = New DevExpress.Utils.PointFloat(952.0!, 0.0!)
        Me.sf_sale.Name = "sf_sale"
        Me.sf_sale.SizeF = New System.Drawing.SizeF(316.0!, 60.0!)
        '
        'sf_a_total
        '
        Me.sf_a_total.LocationFloat = New DevExpress.Utils.PointFloat(636.0!, 0.0!)
        Me.sf_a_total.Name = "sf_a_total"
        Me.sf_a_total.SizeF = New System.Drawing.SizeF(316.0!, 60.0!)
        '
        'sf_tax
        '
        Me.sf_tax.LocationFloat = New DevExpress.Utils.PointFloat(320.0!, 0.0!)
        Me.sf_tax.Name = "sf_tax"
        Me.sf_tax.SizeF = New System.Drawing.SizeF(316.0!, 60.0!)
        '
        'sf_total
        '
        Me.sf_total.LocationFloat = New DevExpress.Utils.PointFloat(4.0!, 0.0!)
        Me.sf_total.Name = "sf_total"
        Me.sf_total.SizeF = New System.Drawing.SizeF(316.0!, 60.0!)
        '
        'GroupFooter1
        '
        Me.GroupFooter1.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrLabel12, Me.fs_total, Me.XrLabel13, Me.fs_khasm_c, Me.XrLabel14, Me.fs_madfo, Me.XrLabel15, Me.fs_baki, Me.XrLabel16, Me.fs_memo})
        Me.GroupFooter1.HeightF = 335.0!
        Me.GroupFooter1.Name = "GroupFooter1"
        '
        'XrLabel12
        '
        Me.XrLabel12.LocationFloat = New DevExpress.Utils.PointFloat(1400.0!, 10.0!)
        Me.XrLabel12.Name = "XrLabel12"
        Me.XrLabel12.SizeF = New System.Drawing.SizeF(500.0!, 60.0!)
        Me.XrLabel12.Text = "الإجمالي"
        '
        'fs_total
        '
        Me.fs_total.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 10.0!)
        Me.fs_total.Name = "fs_total"
        Me.fs_total.SizeF = New System.Drawing.SizeF(1400.0!, 60.0!)
        '
        'XrLabel13
        '
        Me.XrLabel13.LocationFloat = New DevExpress.Utils.PointFloat(1400.0!, 75.0!)
        Me.XrLabel13.Name = "XrLabel13"
        Me.XrLabel13.SizeF = New System.Drawing.SizeF(500.0!, 60.0!)
        Me.XrLabel13.Text = "الخصم"
        '
        'fs_khasm_c
        '
        Me.fs_khasm_c.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 75.0!)
        Me.fs_khasm_c.Name = "fs_khasm_c"
        Me.fs_khasm_c.SizeF = New System.Drawing.SizeF(1400.0!, 60.0!)
        '
        'XrLabel14
        '
        Me.XrLabel14.LocationFloat = New DevExpress.Utils.PointFloat(1400.0!, 140.0!)
        Me.XrLabel14.Name = "XrLabel14"
        Me.XrLabel14.SizeF = New System.Drawing.SizeF(500.0!, 60.0!)
        Me.XrLabel14.Text = "المدفوع"
        '
        'fs_madfo
        '
        Me.fs_madfo.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 140.0!)
        Me.fs_madfo.Name = "fs_madfo"
        Me.fs_madfo.SizeF = New System.Drawing.SizeF(1400.0!, 60.0!)
        '
        'XrLabel15
        '
        Me.XrLabel15.LocationFloat = New DevExpress.Utils.PointFloat(1400.0!, 205.0!)
        Me.XrLabel15.Name = "XrLabel15"
        Me.XrLabel15.SizeF = New System.Drawing.SizeF(500.0!, 60.0!)
        Me.XrLabel15.Text = "الباقي"
        '
        'fs_baki
        '
        Me.fs_baki.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 205.0!)
        Me.fs_baki.Name = "fs_baki"
        Me.fs_baki.SizeF = New System.Drawing.SizeF(1400.0!, 60.0!)
        '
        'XrLabel16
        '
        Me.XrLabel16.LocationFloat = New DevExpress.Utils.PointFloat(1400.0!, 270.0!)
        Me.XrLabel16.Name = "XrLabel16"
        Me.XrLabel16.SizeF = New System.Drawing.SizeF(500.0!, 60.0!)
        Me.XrLabel16.Text = "ملاحظات"
        '
        'fs_memo
        '
        Me.fs_memo.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 270.0!)
        Me.fs_memo.Name = "fs_memo"
        Me.fs_memo.SizeF = New System.Drawing.SizeF(1400.0!, 60.0!)
        '
        'f_purch_a4
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.ReportHeader, Me.PageHeader, Me.Detail, Me.GroupFooter1})
        Me.Landscape = True
        Me.Margins = New System.Drawing.Printing.Margins(50, 50, 50, 50)
        Me.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.ReportUnit = DevExpress.XtraReports.UI.ReportUnit.TenthsOfAMillimeter
        Me.RightToLeft = DevExpress.XtraReports.UI.RightToLeft.Yes
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Friend WithEvents ReportHeader As DevExpress.XtraReports.UI.ReportHeaderBand
    Friend WithEvents Pic As DevExpress.XtraReports.UI.XRPictureBox
    Friend WithEvents copmpany_a As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents eta As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents copmpany_e As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents ete As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents fs_code As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents fs_date As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel4 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents ac_name As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel5 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents user_name As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PageHeader As DevExpress.XtraReports.UI.PageHeaderBand
    Friend WithEvents XrLabel6 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel7 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel8 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel9 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel10 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel11 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Detail As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents sf_k_name As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents sf_count As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents sf_sale As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents sf_a_total As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents sf_tax As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents sf_total As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupFooter1 As DevExpress.XtraReports.UI.GroupFooterBand
    Friend WithEvents XrLabel12 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents fs_total As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel13 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents fs_khasm_c As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel14 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents fs_madfo As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel15 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents fs_baki As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel16 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents fs_memo As DevExpress.XtraReports.UI.XRLabel
End Class
