<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class report_pu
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
        Me.copmpany = New DevExpress.XtraReports.UI.XRLabel()
        Me.et1 = New DevExpress.XtraReports.UI.XRLabel()
        Me.kind_f = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel1 = New DevExpress.XtraReports.UI.XRLabel()
        Me.user = New DevExpress.XtraReports.UI.XRLabel()
        Me.PageHeader = New DevExpress.XtraReports.UI.PageHeaderBand()
        Me.XrLabel3 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel4 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel5 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel6 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel7 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel8 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel9 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel10 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel11 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel12 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel13 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Detail = New DevExpress.XtraReports.UI.DetailBand()
        Me.fs_code = New DevExpress.XtraReports.UI.XRLabel()
        Me.fs_date = New DevExpress.XtraReports.UI.XRLabel()
        Me.ac_name = New DevExpress.XtraReports.UI.XRLabel()
        Me.fs_total = New DevExpress.XtraReports.UI.XRLabel()
        Me.fs_khasm_c = New DevExpress.XtraReports.UI.XRLabel()
        Me.fs_safi = New DevExpress.XtraReports.UI.XRLabel()
        Me.f_tax = New DevExpress.XtraReports.UI.XRLabel()
        Me.fs_safi_a = New DevExpress.XtraReports.UI.XRLabel()
        Me.fs_madfo = New DevExpress.XtraReports.UI.XRLabel()
        Me.fs_baki = New DevExpress.XtraReports.UI.XRLabel()
        Me.fs_memo = New DevExpress.XtraReports.UI.XRLabel()
        Me.GroupFooter1 = New DevExpress.XtraReports.UI.GroupFooterBand()
        Me.XrLabel2 = New DevExpress.XtraReports.UI.XRLabel()
        Me.t_fs_total = New DevExpress.XtraReports.UI.XRLabel()
        Me.t_fs_khasm_c = New DevExpress.XtraReports.UI.XRLabel()
        Me.t_fs_safi = New DevExpress.XtraReports.UI.XRLabel()
        Me.t_f_tax = New DevExpress.XtraReports.UI.XRLabel()
        Me.t_fs_safi_a = New DevExpress.XtraReports.UI.XRLabel()
        Me.t_fs_madfo = New DevExpress.XtraReports.UI.XRLabel()
        Me.t_fs_baki = New DevExpress.XtraReports.UI.XRLabel()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'ReportHeader
        '
        Me.ReportHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Pic, Me.copmpany, Me.et1, Me.kind_f, Me.XrLabel1, Me.user})
        Me.ReportHeader.HeightF = 300.0!
        Me.ReportHeader.Name = "ReportHeader"
        '
        'Pic
        '
        Me.Pic.LocationFloat = New DevExpress.Utils.PointFloat(2500.0!, 0.0!)
        Me.Pic.Name = "Pic"
        Me.Pic.SizeF = New System.Drawing.SizeF(300.0!, 200.0!)
        Me.Pic.Sizing = DevExpress.XtraPrinting.ImageSizeMode.StretchImage
        '
        'copmpany
        '
        Me.copmpany.LocationFloat = New DevExpress.Utils.PointFloat(700.0!, 0.0!)
        Me.copmpany.Name = "copmpany"
        Me.copmpany.SizeF = New System.Drawing.SizeF(1400.0!, 80.0!)
        '
        'et1
        '
        Me.et1.LocationFloat = New DevExpress.Utils.PointFloat(700.0!, 80.0!)
        Me.et1.Name = "et1"
        Me.et1.SizeF = New System.Drawing.SizeF(1400.0!, 60.0!)
        '
        'kind_f
        '
        Me.kind_f.LocationFloat = New DevExpress.Utils.PointFloat(700.0!, 150.0!)
        Me.kind_f.Name = "kind_f"
        Me.kind_f.SizeF = New System.Drawing.SizeF(1400.0!, 70.0!)
        '
        'XrLabel1
        '
        Me.XrLabel1.LocationFloat = New DevExpress.Utils.PointFloat(2500.0!, 230.0!)
        Me.XrLabel1.Name = "XrLabel1"
        Me.XrLabel1.SizeF = New System.Drawing.SizeF(300.0!, 60.0!)
        Me.XrLabel1.Text = "المستخدم"
        '
        'user
        '
        Me.user.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 230.0!)
        Me.user.Name = "user"
        Me.user.SizeF = New System.Drawing.SizeF(2500.0!, 60.0!)
        '
        'PageHeader
        '
        Me.PageHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrLabel3, Me.XrLabel4, Me.XrLabel5, Me.XrLabel6, Me.XrLabel7, Me.XrLabel8, Me.XrLabel9, Me.XrLabel10, Me.XrLabel11, Me.XrLabel12, Me.XrLabel13})
        Me.PageHeader.HeightF = 60.0!
        Me.PageHeader.Name = "PageHeader"
        '
        'XrLabel3
        '
        Me.XrLabel3.LocationFloat = New DevExpress.Utils.PointFloat(2546.0!, 0.0!)
        Me.XrLabel3.Name = "XrLabel3"
        Me.XrLabel3.SizeF = New System.Drawing.SizeF(254.0!, 60.0!)
        Me.XrLabel3.Text = "رقم"
        '
        'XrLabel4
        '
        Me.XrLabel4.LocationFloat = New DevExpress.Utils.PointFloat(2292.0!, 0.0!)
        Me.XrLabel4.Name = "XrLabel4"
        Me.XrLabel4.SizeF = New System.Drawing.SizeF(254.0!, 60.0!)
        Me.XrLabel4.Text = "التاريخ"
        '
        'XrLabel5
        '
        Me.XrLabel5.LocationFloat = New DevExpress.Utils.PointFloat(2038.0!, 0.0!)
        Me.XrLabel5.Name = "XrLabel5"
        Me.XrLabel5.SizeF = New System.Drawing.SizeF(254.0!, 60.0!)
        Me.XrLabel5.Text = "الحساب"
        '
        'XrLabel6
        '
        Me.XrLabel6.LocationFloat = New DevExpress.Utils.PointFloat(1784.0!, 0.0!)
        Me.XrLabel6.Name = "XrLabel6"
        Me.XrLabel6.SizeF = New System.Drawing.SizeF(254.0!, 60.0!)
        Me.XrLabel6.Text = "الإجمالي"
        '
        'XrLabel7
        '
        Me.XrLabel7.LocationFloat = New DevExpress.Utils.PointFloat(1530.0!, 0.0!)
        Me.XrLabel7.Name = "XrLabel7"
        Me.XrLabel7.SizeF = New System.Drawing.SizeF(254.0!, 60.0!)
        Me.XrLabel7.Text = "الخصم"
        '
        'XrLabel8
        '
        Me.XrLabel8.LocationFloat = New DevExpress.Utils.PointFloat(1276.0!, 0.0!)
        Me.XrLabel8.Name = "XrLabel8"
        Me.XrLabel8.SizeF = New System.Drawing.SizeF(254.0!, 60.0!)
        Me.XrLabel8.Text = "بعد الخصم"
        '
        'XrLabel9
        '
        Me.XrLabel9.LocationFloat = New DevExpress.Utils.PointFloat(1022.0!, 0.0!)
        Me.XrLabel9.Name = "XrLabel9"
        Me.XrLabel9.SizeF = New System.Drawing.SizeF(254.0!, 60.0!)
        Me.XrLabel9.Text = "الضريبة"
        '
        'XrLabel10
        '
        Me.XrLabel10.LocationFloat = New DevExpress.Utils.PointFloat(768.0!, 0.0!)
        Me.XrLabel10.Name = "XrLabel10"
        Me.XrLabel10.SizeF = New System.Drawing.SizeF(254.0!, 60.0!)
        Me.XrLabel10.Text = "الصافي"
        '
        'XrLabel11
        '
        Me.XrLabel11.LocationFloat = New DevExpress.Utils.PointFloat(514.0!, 0.0!)
        Me.XrLabel11.Name = "XrLabel11"
        Me.XrLabel11.SizeF = New System.Drawing.SizeF(254.0!, 60.0!)
        Me.XrLabel11.Text = "المدفوع"
        '
        'XrLabel12
        '
        Me.XrLabel12.LocationFloat = New DevExpress.Utils.PointFloat(260.0!, 0.0!)
        Me.XrLabel12.Name = "XrLabel12"
        Me.XrLabel12.SizeF = New System.Drawing.SizeF(254.0!, 60.0!)
        Me.XrLabel12.Text = "الباقي"
        '
        'XrLabel13
        '
        Me.XrLabel13.LocationFloat = New DevExpress.Utils.PointFloat(6.0!, 0.0!)
        Me.XrLabel13.Name = "XrLabel13"
        Me.XrLabel13.SizeF = New System.Drawing.SizeF(254.0!, 60.0!)
        Me.XrLabel13.Text = "ملاحظات"
        '
        'Detail
        '
        Me.Detail.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.fs_code, Me.fs_date, Me.ac_name, Me.fs_total, Me.fs_khasm_c, Me.fs_safi, Me.f_tax, Me.fs_safi_a, Me.fs_madfo, Me.fs_baki, Me.fs_memo})
        Me.Detail.HeightF = 60.0!
        Me.Detail.Name = "Detail"
        '
        'fs_code
        '
        Me.fs_code.LocationFloat = New DevExpress.Utils.PointFloat(2546.0!, 0.0!)
        Me.fs_code.Name = "fs_code"
        Me.fs_code.SizeF = New System.Drawing.SizeF(254.0!, 60.0!)
        '
        'fs_date
        '
        Me.fs_date.LocationFloat = New DevExpress.Utils.PointFloat(2292.0!, 0.0!)
        Me.fs_date.Name = "fs_date"
        Me.fs_date.SizeF = New System.Drawing.SizeF(254.0!, 60.0!)
        '
        'ac_name
        '
        Me.ac_name.LocationFloat = New DevExpress.Utils.PointFloat(2038.0!, 0.0!)
        Me.ac_name.Name = "ac_name"
        Me.ac_name.SizeF = New System.Drawing.SizeF(254.0!, 60.0!)
        '
        'fs_total
        '
        Me.fs_total.LocationFloat = New DevExpress.Utils.PointFloat(1784.0!, 0.0!)
        Me.fs_total.Name = "fs_total"
        Me.fs_total.SizeF = New System.Drawing.SizeF(254.0!, 60.0!)
        '
        'fs_khasm_c
        '
        Me.fs_khasm_c.LocationFloat = New DevExpress.Utils.PointFloat(1530.0!, 0.0!)
        Me.fs_khasm_c.Name = "fs_khasm_c"
        Me.fs_khasm_c.SizeF = New System.Drawing.SizeF(254.0!, 60.0!)
        '
        'fs_safi
        '
        Me.fs_safi.LocationFloat = New DevExpress.Utils.PointFloat(1276.0!, 0.0!)
        Me.fs_safi.Name = "fs_safi"
        Me.fs_safi.SizeF = New System.Drawing.SizeF(254.0!, 60.0!)
        '
        'f_tax
        '
        Me.f_tax.LocationFloat = New DevExpress.Utils.PointFloat(1022.0!, 0.0!)
        Me.f_tax.Name = "f_tax"
        Me.f_tax.SizeF = New System.Drawing.SizeF(254.0!, 60.0!)
        '
        'fs_safi_a
        '
        Me.fs_safi_a.LocationFloat = New DevExpress.Utils.PointFloat(768.0!, 0.0!)
        Me.fs_safi_a.Name = "fs_safi_a"
        Me.fs_safi_a.SizeF = New System.Drawing.SizeF(254.0!, 60.0!)
        '
        'fs_madfo
        '
        Me.fs_madfo.LocationFloat = New DevExpress.Utils.PointFloat(514.0!, 0.0!)
        Me.fs_madfo.Name = "fs_madfo"
        Me.fs_madfo.SizeF = New System.Drawing.SizeF(254.0!, 60.0!)
        '
        'fs_baki
        '
        Me.fs_baki.LocationFloat = New DevExpress.Utils.PointFloat(260.0!, 0.0!)
        Me.fs_baki.Name = "fs_baki"
        Me.fs_baki.SizeF = New System.Drawing.SizeF(254.0!, 60.0!)
        '
        'fs_memo
        '
        Me.fs_memo.LocationFloat = New DevExpress.Utils.PointFloat(6.0!, 0.0!)
        Me.fs_memo.Name = "fs_memo"
        Me.fs_memo.SizeF = New System.Drawing.SizeF(254.0!, 60.0!)
        '
        'GroupFooter1
        '
        Me.GroupFooter1.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrLabel2, Me.t_fs_total, Me.t_fs_khasm_c, Me.t_fs_safi, Me.t_f_tax, Me.t_fs_safi_a, Me.t_fs_madfo, Me.t_fs_baki})
        Me.GroupFooter1.HeightF = 150.0!
        Me.GroupFooter1.Name = "GroupFooter1"
        '
        'XrLabel2
        '
        Me.XrLabel2.LocationFloat = New DevExpress.Utils.PointFloat(2292.0!, 10.0!)
        Me.XrLabel2.Name = "XrLabel2"
        Me.XrLabel2.SizeF = New System.Drawing.SizeF(508.0!, 60.0!)
        Me.XrLabel2.Text = "الإجماليات"
        '
        't_fs_total
        '
        Me.t_fs_total.LocationFloat = New DevExpress.Utils.PointFloat(1784.0!, 80.0!)
        Me.t_fs_total.Name = "t_fs_total"
        Me.t_fs_total.Summary = New DevExpress.XtraReports.UI.XRSummary() With {.Func = DevExpress.XtraReports.UI.SummaryFunc.Sum, .Running = DevExpress.XtraReports.UI.SummaryRunning.Report}
        Me.t_fs_total.SizeF = New System.Drawing.SizeF(254.0!, 60.0!)
        '
        't_fs_khasm_c
        '
        Me.t_fs_khasm_c.LocationFloat = New DevExpress.Utils.PointFloat(1530.0!, 80.0!)
        Me.t_fs_khasm_c.Name = "t_fs_khasm_c"
        Me.t_fs_khasm_c.Summary = New DevExpress.XtraReports.UI.XRSummary() With {.Func = DevExpress.XtraReports.UI.SummaryFunc.Sum, .Running = DevExpress.XtraReports.UI.SummaryRunning.Report}
        Me.t_fs_khasm_c.SizeF = New System.Drawing.SizeF(254.0!, 60.0!)
        '
        't_fs_safi
        '
        Me.t_fs_safi.LocationFloat = New DevExpress.Utils.PointFloat(1276.0!, 80.0!)
        Me.t_fs_safi.Name = "t_fs_safi"
        Me.t_fs_safi.Summary = New DevExpress.XtraReports.UI.XRSummary() With {.Func = DevExpress.XtraReports.UI.SummaryFunc.Sum, .Running = DevExpress.XtraReports.UI.SummaryRunning.Report}
        Me.t_fs_safi.SizeF = New System.Drawing.SizeF(254.0!, 60.0!)
        '
        't_f_tax
        '
        Me.t_f_tax.LocationFloat = New DevExpress.Utils.PointFloat(1022.0!, 80.0!)
        Me.t_f_tax.Name = "t_f_tax"
        Me.t_f_tax.Summary = New DevExpress.XtraReports.UI.XRSummary() With {.Func = DevExpress.XtraReports.UI.SummaryFunc.Sum, .Running = DevExpress.XtraReports.UI.SummaryRunning.Report}
        Me.t_f_tax.SizeF = New System.Drawing.SizeF(254.0!, 60.0!)
        '
        't_fs_safi_a
        '
        Me.t_fs_safi_a.LocationFloat = New DevExpress.Utils.PointFloat(768.0!, 80.0!)
        Me.t_fs_safi_a.Name = "t_fs_safi_a"
        Me.t_fs_safi_a.Summary = New DevExpress.XtraReports.UI.XRSummary() With {.Func = DevExpress.XtraReports.UI.SummaryFunc.Sum, .Running = DevExpress.XtraReports.UI.SummaryRunning.Report}
        Me.t_fs_safi_a.SizeF = New System.Drawing.SizeF(254.0!, 60.0!)
        '
        't_fs_madfo
        '
        Me.t_fs_madfo.LocationFloat = New DevExpress.Utils.PointFloat(514.0!, 80.0!)
        Me.t_fs_madfo.Name = "t_fs_madfo"
        Me.t_fs_madfo.Summary = New DevExpress.XtraReports.UI.XRSummary() With {.Func = DevExpress.XtraReports.UI.SummaryFunc.Sum, .Running = DevExpress.XtraReports.UI.SummaryRunning.Report}
        Me.t_fs_madfo.SizeF = New System.Drawing.SizeF(254.0!, 60.0!)
        '
        't_fs_baki
        '
        Me.t_fs_baki.LocationFloat = New DevExpress.Utils.PointFloat(260.0!, 80.0!)
        Me.t_fs_baki.Name = "t_fs_baki"
        Me.t_fs_baki.Summary = New DevExpress.XtraReports.UI.XRSummary() With {.Func = DevExpress.XtraReports.UI.SummaryFunc.Sum, .Running = DevExpress.XtraReports.UI.SummaryRunning.Report}
        Me.t_fs_baki.SizeF = New System.Drawing.SizeF(254.0!, 60.0!)
        '
        'report_pu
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
    Friend WithEvents copmpany As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents et1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents kind_f As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents user As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PageHeader As DevExpress.XtraReports.UI.PageHeaderBand
    Friend WithEvents XrLabel3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel4 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel5 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel6 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel7 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel8 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel9 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel10 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel11 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel12 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel13 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Detail As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents fs_code As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents fs_date As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents ac_name As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents fs_total As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents fs_khasm_c As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents fs_safi As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents f_tax As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents fs_safi_a As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents fs_madfo As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents fs_baki As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents fs_memo As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupFooter1 As DevExpress.XtraReports.UI.GroupFooterBand
    Friend WithEvents XrLabel2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents t_fs_total As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents t_fs_khasm_c As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents t_fs_safi As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents t_f_tax As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents t_fs_safi_a As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents t_fs_madfo As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents t_fs_baki As DevExpress.XtraReports.UI.XRLabel
End Class
