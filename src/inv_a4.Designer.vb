<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class inv_a4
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
        Me.copmpany_a = New DevExpress.XtraReports.UI.XRTableCell()
        Me.copmpany = New DevExpress.XtraReports.UI.XRTableCell()
        Me.Pic = New DevExpress.XtraReports.UI.XRPictureBox()
        Me.copmpany_e = New DevExpress.XtraReports.UI.XRTableCell()
        Me.eta = New DevExpress.XtraReports.UI.XRTableCell()
        Me.et1 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.ete = New DevExpress.XtraReports.UI.XRTableCell()
        Me.taz = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrLabel1 = New DevExpress.XtraReports.UI.XRLabel()
        Me.fs_code = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrLabel2 = New DevExpress.XtraReports.UI.XRLabel()
        Me.fs_date = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrLabel3 = New DevExpress.XtraReports.UI.XRLabel()
        Me.ac_code = New DevExpress.XtraReports.UI.XRTableCell()
        Me.ac_name = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrLabel4 = New DevExpress.XtraReports.UI.XRLabel()
        Me.tax_nom = New DevExpress.XtraReports.UI.XRTableCell()
        Me.PageHeader = New DevExpress.XtraReports.UI.PageHeaderBand()
        Me.XrLabel5 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel6 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel7 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel8 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel9 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel10 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel11 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel12 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel13 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel14 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lbl_sale3_1 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.Detail = New DevExpress.XtraReports.UI.DetailBand()
        Me.sf_k_code = New DevExpress.XtraReports.UI.XRTableCell()
        Me.sf_k_name = New DevExpress.XtraReports.UI.XRTableCell()
        Me.sf_k_unit_name = New DevExpress.XtraReports.UI.XRTableCell()
        Me.sf_count = New DevExpress.XtraReports.UI.XRTableCell()
        Me.sf_sale = New DevExpress.XtraReports.UI.XRTableCell()
        Me.sf_b_total = New DevExpress.XtraReports.UI.XRTableCell()
        Me.sf_khasm_c = New DevExpress.XtraReports.UI.XRTableCell()
        Me.sf_a_total = New DevExpress.XtraReports.UI.XRTableCell()
        Me.sf_tax = New DevExpress.XtraReports.UI.XRTableCell()
        Me.sf_total = New DevExpress.XtraReports.UI.XRTableCell()
        Me.lbl_sale3_2 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.GroupFooter1 = New DevExpress.XtraReports.UI.GroupFooterBand()
        Me.XrLabel15 = New DevExpress.XtraReports.UI.XRLabel()
        Me.fs_total = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrLabel16 = New DevExpress.XtraReports.UI.XRLabel()
        Me.fs_khasm_c = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrLabel17 = New DevExpress.XtraReports.UI.XRLabel()
        Me.fs_safi = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrLabel18 = New DevExpress.XtraReports.UI.XRLabel()
        Me.f_tax = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrLabel19 = New DevExpress.XtraReports.UI.XRLabel()
        Me.fs_safi_a = New DevExpress.XtraReports.UI.XRTableCell()
        Me.fs_safi_a_text = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrLabel20 = New DevExpress.XtraReports.UI.XRLabel()
        Me.fs_madfo = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrLabel21 = New DevExpress.XtraReports.UI.XRLabel()
        Me.fs_baki = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrLabel22 = New DevExpress.XtraReports.UI.XRLabel()
        Me.r_am_s = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrLabel23 = New DevExpress.XtraReports.UI.XRLabel()
        Me.r_am_h = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrLabel24 = New DevExpress.XtraReports.UI.XRLabel()
        Me.fs_memo = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrLabel25 = New DevExpress.XtraReports.UI.XRLabel()
        Me.user_name = New DevExpress.XtraReports.UI.XRTableCell()
        Me.BottomMargin = New DevExpress.XtraReports.UI.BottomMarginBand()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'TopMargin
        '
        Me.TopMargin.HeightF = 30.0!
        Me.TopMargin.Name = "TopMargin"
        '
        'copmpany_a
        '
        Me.copmpany_a.LocationFloat = New DevExpress.Utils.PointFloat(430.0!, 0.0!)
        Me.copmpany_a.Name = "copmpany_a"
        Me.copmpany_a.SizeF = New System.Drawing.SizeF(220.0!, 25.0!)
        '
        'copmpany
        '
        Me.copmpany.LocationFloat = New DevExpress.Utils.PointFloat(430.0!, 0.0!)
        Me.copmpany.Name = "copmpany"
        Me.copmpany.SizeF = New System.Drawing.SizeF(220.0!, 25.0!)
        '
        'Pic
        '
        Me.Pic.LocationFloat = New DevExpress.Utils.PointFloat(285.0!, 0.0!)
        Me.Pic.Name = "Pic"
        Me.Pic.SizeF = New System.Drawing.SizeF(80.0!, 60.0!)
        '
        'copmpany_e
        '
        Me.copmpany_e.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 0.0!)
        Me.copmpany_e.Name = "copmpany_e"
        Me.copmpany_e.SizeF = New System.Drawing.SizeF(220.0!, 25.0!)
        '
        'eta
        '
        Me.eta.LocationFloat = New DevExpress.Utils.PointFloat(430.0!, 25.0!)
        Me.eta.Name = "eta"
        Me.eta.SizeF = New System.Drawing.SizeF(220.0!, 25.0!)
        '
        'et1
        '
        Me.et1.LocationFloat = New DevExpress.Utils.PointFloat(430.0!, 25.0!)
        Me.et1.Name = "et1"
        Me.et1.SizeF = New System.Drawing.SizeF(220.0!, 25.0!)
        '
        'ete
        '
        Me.ete.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 25.0!)
        Me.ete.Name = "ete"
        Me.ete.SizeF = New System.Drawing.SizeF(220.0!, 25.0!)
        '
        'taz
        '
        Me.taz.LocationFloat = New DevExpress.Utils.PointFloat(430.0!, 50.0!)
        Me.taz.Name = "taz"
        Me.taz.SizeF = New System.Drawing.SizeF(220.0!, 25.0!)
        '
        'XrLabel1
        '
        Me.XrLabel1.LocationFloat = New DevExpress.Utils.PointFloat(560.0!, 90.0!)
        Me.XrLabel1.Name = "XrLabel1"
        Me.XrLabel1.SizeF = New System.Drawing.SizeF(90.0!, 25.0!)
        Me.XrLabel1.Text = "رقم الفاتورة"
        '
        'fs_code
        '
        Me.fs_code.LocationFloat = New DevExpress.Utils.PointFloat(430.0!, 90.0!)
        Me.fs_code.Name = "fs_code"
        Me.fs_code.SizeF = New System.Drawing.SizeF(130.0!, 25.0!)
        '
        'XrLabel2
        '
        Me.XrLabel2.LocationFloat = New DevExpress.Utils.PointFloat(220.0!, 90.0!)
        Me.XrLabel2.Name = "XrLabel2"
        Me.XrLabel2.SizeF = New System.Drawing.SizeF(90.0!, 25.0!)
        Me.XrLabel2.Text = "التاريخ"
        '
        'fs_date
        '
        Me.fs_date.LocationFloat = New DevExpress.Utils.PointFloat(90.0!, 90.0!)
        Me.fs_date.Name = "fs_date"
        Me.fs_date.SizeF = New System.Drawing.SizeF(130.0!, 25.0!)
        '
        'XrLabel3
        '
        Me.XrLabel3.LocationFloat = New DevExpress.Utils.PointFloat(560.0!, 115.0!)
        Me.XrLabel3.Name = "XrLabel3"
        Me.XrLabel3.SizeF = New System.Drawing.SizeF(90.0!, 25.0!)
        Me.XrLabel3.Text = "العميل"
        '
        'ac_code
        '
        Me.ac_code.LocationFloat = New DevExpress.Utils.PointFloat(480.0!, 115.0!)
        Me.ac_code.Name = "ac_code"
        Me.ac_code.SizeF = New System.Drawing.SizeF(80.0!, 25.0!)
        '
        'ac_name
        '
        Me.ac_name.LocationFloat = New DevExpress.Utils.PointFloat(220.0!, 115.0!)
        Me.ac_name.Name = "ac_name"
        Me.ac_name.SizeF = New System.Drawing.SizeF(260.0!, 40.0!)
        '
        'XrLabel4
        '
        Me.XrLabel4.LocationFloat = New DevExpress.Utils.PointFloat(560.0!, 160.0!)
        Me.XrLabel4.Name = "XrLabel4"
        Me.XrLabel4.SizeF = New System.Drawing.SizeF(90.0!, 25.0!)
        Me.XrLabel4.Text = "الرقم الضريبي"
        '
        'tax_nom
        '
        Me.tax_nom.LocationFloat = New DevExpress.Utils.PointFloat(380.0!, 160.0!)
        Me.tax_nom.Name = "tax_nom"
        Me.tax_nom.SizeF = New System.Drawing.SizeF(180.0!, 25.0!)
        '
        'ReportHeader
        '
        Me.ReportHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.copmpany_a, Me.copmpany, Me.Pic, Me.copmpany_e, Me.eta, Me.et1, Me.ete, Me.taz, Me.XrLabel1, Me.fs_code, Me.XrLabel2, Me.fs_date, Me.XrLabel3, Me.ac_code, Me.ac_name, Me.XrLabel4, Me.tax_nom})
        Me.ReportHeader.HeightF = 190.0!
        Me.ReportHeader.Name = "ReportHeader"
        '
        'XrLabel5
        '
        Me.XrLabel5.LocationFloat = New DevExpress.Utils.PointFloat(590.0!, 0.0!)
        Me.XrLabel5.Name = "XrLabel5"
        Me.XrLabel5.SizeF = New System.Drawing.SizeF(60.0!, 25.0!)
        Me.XrLabel5.Text = "الكود"
        '
        'XrLabel6
        '
        Me.XrLabel6.LocationFloat = New DevExpress.Utils.PointFloat(440.0!, 0.0!)
        Me.XrLabel6.Name = "XrLabel6"
        Me.XrLabel6.SizeF = New System.Drawing.SizeF(150.0!, 25.0!)
        Me.XrLabel6.Text = "الصنف"
        '
        'XrLabel7
        '
        Me.XrLabel7.LocationFloat = New DevExpress.Utils.PointFloat(390.0!, 0.0!)
        Me.XrLabel7.Name = "XrLabel7"
        Me.XrLabel7.SizeF = New System.Drawing.SizeF(50.0!, 25.0!)
        Me.XrLabel7.Text = "الوحدة"
        '
        'XrLabel8
        '
        Me.XrLabel8.LocationFloat = New DevExpress.Utils.PointFloat(340.0!, 0.0!)
        Me.XrLabel8.Name = "XrLabel8"
        Me.XrLabel8.SizeF = New System.Drawing.SizeF(50.0!, 25.0!)
        Me.XrLabel8.Text = "الكمية"
        '
        'XrLabel9
        '
        Me.XrLabel9.LocationFloat = New DevExpress.Utils.PointFloat(285.0!, 0.0!)
        Me.XrLabel9.Name = "XrLabel9"
        Me.XrLabel9.SizeF = New System.Drawing.SizeF(55.0!, 25.0!)
        Me.XrLabel9.Text = "السعر"
        '
        'XrLabel10
        '
        Me.XrLabel10.LocationFloat = New DevExpress.Utils.PointFloat(230.0!, 0.0!)
        Me.XrLabel10.Name = "XrLabel10"
        Me.XrLabel10.SizeF = New System.Drawing.SizeF(55.0!, 25.0!)
        Me.XrLabel10.Text = "الإجمالي"
        '
        'XrLabel11
        '
        Me.XrLabel11.LocationFloat = New DevExpress.Utils.PointFloat(185.0!, 0.0!)
        Me.XrLabel11.Name = "XrLabel11"
        Me.XrLabel11.SizeF = New System.Drawing.SizeF(45.0!, 25.0!)
        Me.XrLabel11.Text = "الخصم"
        '
        'XrLabel12
        '
        Me.XrLabel12.LocationFloat = New DevExpress.Utils.PointFloat(120.0!, 0.0!)
        Me.XrLabel12.Name = "XrLabel12"
        Me.XrLabel12.SizeF = New System.Drawing.SizeF(65.0!, 25.0!)
        Me.XrLabel12.Text = "بعد الخصم"
        '
        'XrLabel13
        '
        Me.XrLabel13.LocationFloat = New DevExpress.Utils.PointFloat(60.0!, 0.0!)
        Me.XrLabel13.Name = "XrLabel13"
        Me.XrLabel13.SizeF = New System.Drawing.SizeF(60.0!, 25.0!)
        Me.XrLabel13.Text = "الضريبة"
        '
        'XrLabel14
        '
        Me.XrLabel14.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 0.0!)
        Me.XrLabel14.Name = "XrLabel14"
        Me.XrLabel14.SizeF = New System.Drawing.SizeF(60.0!, 25.0!)
        Me.XrLabel14.Text = "الصافي"
        '
        'lbl_sale3_1
        '
        Me.lbl_sale3_1.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 25.0!)
        Me.lbl_sale3_1.Name = "lbl_sale3_1"
        Me.lbl_sale3_1.SizeF = New System.Drawing.SizeF(60.0!, 25.0!)
        '
        'PageHeader
        '
        Me.PageHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrLabel5, Me.XrLabel6, Me.XrLabel7, Me.XrLabel8, Me.XrLabel9, Me.XrLabel10, Me.XrLabel11, Me.XrLabel12, Me.XrLabel13, Me.XrLabel14, Me.lbl_sale3_1})
        Me.PageHeader.HeightF = 25.0!
        Me.PageHeader.Name = "PageHeader"
        '
        'sf_k_code
        '
        Me.sf_k_code.LocationFloat = New DevExpress.Utils.PointFloat(590.0!, 0.0!)
        Me.sf_k_code.Name = "sf_k_code"
        Me.sf_k_code.SizeF = New System.Drawing.SizeF(60.0!, 25.0!)
        '
        'sf_k_name
        '
        Me.sf_k_name.LocationFloat = New DevExpress.Utils.PointFloat(440.0!, 0.0!)
        Me.sf_k_name.Name = "sf_k_name"
        Me.sf_k_name.SizeF = New System.Drawing.SizeF(150.0!, 25.0!)
        '
        'sf_k_unit_name
        '
        Me.sf_k_unit_name.LocationFloat = New DevExpress.Utils.PointFloat(390.0!, 0.0!)
        Me.sf_k_unit_name.Name = "sf_k_unit_name"
        Me.sf_k_unit_name.SizeF = New System.Drawing.SizeF(50.0!, 25.0!)
        '
        'sf_count
        '
        Me.sf_count.LocationFloat = New DevExpress.Utils.PointFloat(340.0!, 0.0!)
        Me.sf_count.Name = "sf_count"
        Me.sf_count.SizeF = New System.Drawing.SizeF(50.0!, 25.0!)
        '
        'sf_sale
        '
        Me.sf_sale.LocationFloat = New DevExpress.Utils.PointFloat(285.0!, 0.0!)
        Me.sf_sale.Name = "sf_sale"
        Me.sf_sale.SizeF = New System.Drawing.SizeF(55.0!, 25.0!)
        '
        'sf_b_total
        '
        Me.sf_b_total.LocationFloat = New DevExpress.Utils.PointFloat(230.0!, 0.0!)
        Me.sf_b_total.Name = "sf_b_total"
        Me.sf_b_total.SizeF = New System.Drawing.SizeF(55.0!, 25.0!)
        '
        'sf_khasm_c
        '
        Me.sf_khasm_c.LocationFloat = New DevExpress.Utils.PointFloat(185.0!, 0.0!)
        Me.sf_khasm_c.Name = "sf_khasm_c"
        Me.sf_khasm_c.SizeF = New System.Drawing.SizeF(45.0!, 25.0!)
        '
        'sf_a_total
        '
        Me.sf_a_total.LocationFloat = New DevExpress.Utils.PointFloat(120.0!, 0.0!)
        Me.sf_a_total.Name = "sf_a_total"
        Me.sf_a_total.SizeF = New System.Drawing.SizeF(65.0!, 25.0!)
        '
        'sf_tax
        '
        Me.sf_tax.LocationFloat = New DevExpress.Utils.PointFloat(60.0!, 0.0!)
        Me.sf_tax.Name = "sf_tax"
        Me.sf_tax.SizeF = New System.Drawing.SizeF(60.0!, 25.0!)
        '
        'sf_total
        '
        Me.sf_total.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 0.0!)
        Me.sf_total.Name = "sf_total"
        Me.sf_total.SizeF = New System.Drawing.SizeF(60.0!, 25.0!)
        '
        'lbl_sale3_2
        '
        Me.lbl_sale3_2.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 25.0!)
        Me.lbl_sale3_2.Name = "lbl_sale3_2"
        Me.lbl_sale3_2.SizeF = New System.Drawing.SizeF(60.0!, 25.0!)
        '
        'Detail
        '
        Me.Detail.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.sf_k_code, Me.sf_k_name, Me.sf_k_unit_name, Me.sf_count, Me.sf_sale, Me.sf_b_total, Me.sf_khasm_c, Me.sf_a_total, Me.sf_tax, Me.sf_total, Me.lbl_sale3_2})
        Me.Detail.HeightF = 25.0!
        Me.Detail.Name = "Detail"
        '
        'XrLabel15
        '
        Me.XrLabel15.LocationFloat = New DevExpress.Utils.PointFloat(530.0!, 0.0!)
        Me.XrLabel15.Name = "XrLabel15"
        Me.XrLabel15.SizeF = New System.Drawing.SizeF(120.0!, 25.0!)
        Me.XrLabel15.Text = "الإجمالي"
        '
        'fs_total
        '
        Me.fs_total.LocationFloat = New DevExpress.Utils.PointFloat(400.0!, 0.0!)
        Me.fs_total.Name = "fs_total"
        Me.fs_total.SizeF = New System.Drawing.SizeF(130.0!, 25.0!)
        '
        'XrLabel16
        '
        Me.XrLabel16.LocationFloat = New DevExpress.Utils.PointFloat(530.0!, 25.0!)
        Me.XrLabel16.Name = "XrLabel16"
        Me.XrLabel16.SizeF = New System.Drawing.SizeF(120.0!, 25.0!)
        Me.XrLabel16.Text = "الخصم"
        '
        'fs_khasm_c
        '
        Me.fs_khasm_c.LocationFloat = New DevExpress.Utils.PointFloat(400.0!, 25.0!)
        Me.fs_khasm_c.Name = "fs_khasm_c"
        Me.fs_khasm_c.SizeF = New System.Drawing.SizeF(130.0!, 25.0!)
        '
        'XrLabel17
        '
        Me.XrLabel17.LocationFloat = New DevExpress.Utils.PointFloat(530.0!, 50.0!)
        Me.XrLabel17.Name = "XrLabel17"
        Me.XrLabel17.SizeF = New System.Drawing.SizeF(120.0!, 25.0!)
        Me.XrLabel17.Text = "بعد الخصم"
        '
        'fs_safi
        '
        Me.fs_safi.LocationFloat = New DevExpress.Utils.PointFloat(400.0!, 50.0!)
        Me.fs_safi.Name = "fs_safi"
        Me.fs_safi.SizeF = New System.Drawing.SizeF(130.0!, 25.0!)
        '
        'XrLabel18
        '
        Me.XrLabel18.LocationFloat = New DevExpress.Utils.PointFloat(530.0!, 75.0!)
        Me.XrLabel18.Name = "XrLabel18"
        Me.XrLabel18.SizeF = New System.Drawing.SizeF(120.0!, 25.0!)
        Me.XrLabel18.Text = "الضريبة"
        '
        'f_tax
        '
        Me.f_tax.LocationFloat = New DevExpress.Utils.PointFloat(400.0!, 75.0!)
        Me.f_tax.Name = "f_tax"
        Me.f_tax.SizeF = New System.Drawing.SizeF(130.0!, 25.0!)
        '
        'XrLabel19
        '
        Me.XrLabel19.LocationFloat = New DevExpress.Utils.PointFloat(530.0!, 100.0!)
        Me.XrLabel19.Name = "XrLabel19"
        Me.XrLabel19.SizeF = New System.Drawing.SizeF(120.0!, 25.0!)
        Me.XrLabel19.Text = "الصافي"
        '
        'fs_safi_a
        '
        Me.fs_safi_a.LocationFloat = New DevExpress.Utils.PointFloat(400.0!, 100.0!)
        Me.fs_safi_a.Name = "fs_safi_a"
        Me.fs_safi_a.SizeF = New System.Drawing.SizeF(130.0!, 25.0!)
        '
        'fs_safi_a_text
        '
        Me.fs_safi_a_text.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 100.0!)
        Me.fs_safi_a_text.Name = "fs_safi_a_text"
        Me.fs_safi_a_text.SizeF = New System.Drawing.SizeF(390.0!, 25.0!)
        '
        'XrLabel20
        '
        Me.XrLabel20.LocationFloat = New DevExpress.Utils.PointFloat(530.0!, 125.0!)
        Me.XrLabel20.Name = "XrLabel20"
        Me.XrLabel20.SizeF = New System.Drawing.SizeF(120.0!, 25.0!)
        Me.XrLabel20.Text = "المدفوع"
        '
        'fs_madfo
        '
        Me.fs_madfo.LocationFloat = New DevExpress.Utils.PointFloat(400.0!, 125.0!)
        Me.fs_madfo.Name = "fs_madfo"
        Me.fs_madfo.SizeF = New System.Drawing.SizeF(130.0!, 25.0!)
        '
        'XrLabel21
        '
        Me.XrLabel21.LocationFloat = New DevExpress.Utils.PointFloat(530.0!, 150.0!)
        Me.XrLabel21.Name = "XrLabel21"
        Me.XrLabel21.SizeF = New System.Drawing.SizeF(120.0!, 25.0!)
        Me.XrLabel21.Text = "المتبقي"
        '
        'fs_baki
        '
        Me.fs_baki.LocationFloat = New DevExpress.Utils.PointFloat(400.0!, 150.0!)
        Me.fs_baki.Name = "fs_baki"
        Me.fs_baki.SizeF = New System.Drawing.SizeF(130.0!, 25.0!)
        '
        'XrLabel22
        '
        Me.XrLabel22.LocationFloat = New DevExpress.Utils.PointFloat(530.0!, 175.0!)
        Me.XrLabel22.Name = "XrLabel22"
        Me.XrLabel22.SizeF = New System.Drawing.SizeF(120.0!, 25.0!)
        Me.XrLabel22.Text = "الرصيد السابق"
        '
        'r_am_s
        '
        Me.r_am_s.LocationFloat = New DevExpress.Utils.PointFloat(400.0!, 175.0!)
        Me.r_am_s.Name = "r_am_s"
        Me.r_am_s.SizeF = New System.Drawing.SizeF(130.0!, 25.0!)
        '
        'XrLabel23
        '
        Me.XrLabel23.LocationFloat = New DevExpress.Utils.PointFloat(530.0!, 200.0!)
        Me.XrLabel23.Name = "XrLabel23"
        Me.XrLabel23.SizeF = New System.Drawing.SizeF(120.0!, 25.0!)
        Me.XrLabel23.Text = "الرصيد الحالي"
        '
        'r_am_h
        '
        Me.r_am_h.LocationFloat = New DevExpress.Utils.PointFloat(400.0!, 200.0!)
        Me.r_am_h.Name = "r_am_h"
        Me.r_am_h.SizeF = New System.Drawing.SizeF(130.0!, 25.0!)
        '
        'XrLabel24
        '
        Me.XrLabel24.LocationFloat = New DevExpress.Utils.PointFloat(530.0!, 225.0!)
        Me.XrLabel24.Name = "XrLabel24"
        Me.XrLabel24.SizeF = New System.Drawing.SizeF(120.0!, 25.0!)
        Me.XrLabel24.Text = "ملاحظات"
        '
        'fs_memo
        '
        Me.fs_memo.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 225.0!)
        Me.fs_memo.Name = "fs_memo"
        Me.fs_memo.SizeF = New System.Drawing.SizeF(530.0!, 25.0!)
        '
        'XrLabel25
        '
        Me.XrLabel25.LocationFloat = New DevExpress.Utils.PointFloat(530.0!, 250.0!)
        Me.XrLabel25.Name = "XrLabel25"
        Me.XrLabel25.SizeF = New System.Drawing.SizeF(120.0!, 25.0!)
        Me.XrLabel25.Text = "المستخدم"
        '
        'user_name
        '
        Me.user_name.LocationFloat = New DevExpress.Utils.PointFloat(400.0!, 250.0!)
        Me.user_name.Name = "user_name"
        Me.user_name.SizeF = New System.Drawing.SizeF(130.0!, 25.0!)
        '
        'GroupFooter1
        '
        Me.GroupFooter1.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrLabel15, Me.fs_total, Me.XrLabel16, Me.fs_khasm_c, Me.XrLabel17, Me.fs_safi, Me.XrLabel18, Me.f_tax, Me.XrLabel19, Me.fs_safi_a, Me.fs_safi_a_text, Me.XrLabel20, Me.fs_madfo, Me.XrLabel21, Me.fs_baki, Me.XrLabel22, Me.r_am_s, Me.XrLabel23, Me.r_am_h, Me.XrLabel24, Me.fs_memo, Me.XrLabel25, Me.user_name})
        Me.GroupFooter1.HeightF = 300.0!
        Me.GroupFooter1.Name = "GroupFooter1"
        '
        'BottomMargin
        '
        Me.BottomMargin.HeightF = 30.0!
        Me.BottomMargin.Name = "BottomMargin"
        '
        'inv_a4
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.TopMargin, Me.ReportHeader, Me.PageHeader, Me.Detail, Me.GroupFooter1, Me.BottomMargin})
        Me.PageWidth = 650
        Me.RightToLeft = DevExpress.XtraReports.UI.RightToLeft.Yes
        Me.Version = "16.2"
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Friend WithEvents BottomMargin As DevExpress.XtraReports.UI.BottomMarginBand
    Friend WithEvents GroupFooter1 As DevExpress.XtraReports.UI.GroupFooterBand
    Friend WithEvents Detail As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents PageHeader As DevExpress.XtraReports.UI.PageHeaderBand
    Friend WithEvents ReportHeader As DevExpress.XtraReports.UI.ReportHeaderBand
    Friend WithEvents TopMargin As DevExpress.XtraReports.UI.TopMarginBand
    Friend WithEvents copmpany_a As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents copmpany As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents Pic As DevExpress.XtraReports.UI.XRPictureBox
    Friend WithEvents copmpany_e As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents eta As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents et1 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents ete As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents taz As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrLabel1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents fs_code As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrLabel2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents fs_date As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrLabel3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents ac_code As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents ac_name As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrLabel4 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents tax_nom As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrLabel5 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel6 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel7 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel8 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel9 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel10 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel11 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel12 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel13 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel14 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lbl_sale3_1 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents sf_k_code As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents sf_k_name As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents sf_k_unit_name As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents sf_count As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents sf_sale As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents sf_b_total As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents sf_khasm_c As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents sf_a_total As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents sf_tax As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents sf_total As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents lbl_sale3_2 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrLabel15 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents fs_total As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrLabel16 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents fs_khasm_c As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrLabel17 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents fs_safi As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrLabel18 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents f_tax As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrLabel19 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents fs_safi_a As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents fs_safi_a_text As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrLabel20 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents fs_madfo As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrLabel21 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents fs_baki As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrLabel22 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents r_am_s As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrLabel23 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents r_am_h As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrLabel24 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents fs_memo As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrLabel25 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents user_name As DevExpress.XtraReports.UI.XRTableCell
End Class
