<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class gard_a4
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
        Me.TopMargin = New DevExpress.XtraReports.UI.TopMarginBand()
        Me.ReportHeader = New DevExpress.XtraReports.UI.ReportHeaderBand()
        Me.PageHeader = New DevExpress.XtraReports.UI.PageHeaderBand()
        Me.Detail = New DevExpress.XtraReports.UI.DetailBand()
        Me.GroupFooter1 = New DevExpress.XtraReports.UI.GroupFooterBand()
        Me.BottomMargin = New DevExpress.XtraReports.UI.BottomMarginBand()
        Me.Pic = New DevExpress.XtraReports.UI.XRPictureBox()
        Me.copmpany = New DevExpress.XtraReports.UI.XRLabel()
        Me.et1 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel1 = New DevExpress.XtraReports.UI.XRLabel()
        Me.fs_code = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel2 = New DevExpress.XtraReports.UI.XRLabel()
        Me.fs_date = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel3 = New DevExpress.XtraReports.UI.XRLabel()
        Me.stor_name = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel4 = New DevExpress.XtraReports.UI.XRLabel()
        Me.user_name = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel5 = New DevExpress.XtraReports.UI.XRLabel()
        Me.fs_memo = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel6 = New DevExpress.XtraReports.UI.XRLabel()
        Me.sf_k_name = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel7 = New DevExpress.XtraReports.UI.XRLabel()
        Me.sf_k_unit_name = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel8 = New DevExpress.XtraReports.UI.XRLabel()
        Me.sf_raseed = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel9 = New DevExpress.XtraReports.UI.XRLabel()
        Me.sf_count = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel10 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Added = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel11 = New DevExpress.XtraReports.UI.XRLabel()
        Me.sf_cost = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel12 = New DevExpress.XtraReports.UI.XRLabel()
        Me.sf_total = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel13 = New DevExpress.XtraReports.UI.XRLabel()
        Me.t_sf_raseed = New DevExpress.XtraReports.UI.XRLabel()
        Me.t_sf_count = New DevExpress.XtraReports.UI.XRLabel()
        Me.t_Added = New DevExpress.XtraReports.UI.XRLabel()
        Me.t_sf_total = New DevExpress.XtraReports.UI.XRLabel()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'TopMargin
        '
        Me.TopMargin.HeightF = 50.0!
        Me.TopMargin.Name = "TopMargin"
        '
        'ReportHeader
        '
        Me.ReportHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Pic, Me.copmpany, Me.et1, Me.XrLabel1, Me.fs_code, Me.XrLabel2, Me.fs_date, Me.XrLabel3, Me.stor_name, Me.XrLabel4, Me.user_name, Me.XrLabel5, Me.fs_memo})
        Me.ReportHeader.HeightF = 150.0!
        Me.ReportHeader.Name = "ReportHeader"
        '
        'PageHeader
        '
        Me.PageHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrLabel6, Me.XrLabel7, Me.XrLabel8, Me.XrLabel9, Me.XrLabel10, Me.XrLabel11, Me.XrLabel12})
        Me.PageHeader.HeightF = 25.0!
        Me.PageHeader.Name = "PageHeader"
        '
        'Detail
        '
        Me.Detail.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.sf_k_name, Me.sf_k_unit_name, Me.sf_raseed, Me.sf_count, Me.Added, Me.sf_cost, Me.sf_total})
        Me.Detail.HeightF = 25.0!
        Me.Detail.Name = "Detail"
        '
        'GroupFooter1
        '
        Me.GroupFooter1.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrLabel13, Me.t_sf_raseed, Me.t_sf_count, Me.t_Added, Me.t_sf_total})
        Me.GroupFooter1.HeightF = 25.0!
        Me.GroupFooter1.Name = "GroupFooter1"
        '
        'BottomMargin
        '
        Me.BottomMargin.HeightF = 50.0!
        Me.BottomMargin.Name = "BottomMargin"
        '
        'Pic
        '
        Me.Pic.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 0.0!)
        Me.Pic.Name = "Pic"
        Me.Pic.SizeF = New System.Drawing.SizeF(100.0!, 25.0!)
        '
        'copmpany
        '
        Me.copmpany.LocationFloat = New DevExpress.Utils.PointFloat(200.0!, 0.0!)
        Me.copmpany.Name = "copmpany"
        Me.copmpany.SizeF = New System.Drawing.SizeF(550.0!, 25.0!)
        '
        'et1
        '
        Me.et1.LocationFloat = New DevExpress.Utils.PointFloat(200.0!, 30.0!)
        Me.et1.Name = "et1"
        Me.et1.SizeF = New System.Drawing.SizeF(550.0!, 25.0!)
        '
        'XrLabel1
        '
        Me.XrLabel1.LocationFloat = New DevExpress.Utils.PointFloat(650.0!, 70.0!)
        Me.XrLabel1.Name = "XrLabel1"
        Me.XrLabel1.SizeF = New System.Drawing.SizeF(100.0!, 25.0!)
        Me.XrLabel1.Text = "رقم المستند"
        '
        'fs_code
        '
        Me.fs_code.LocationFloat = New DevExpress.Utils.PointFloat(375.0!, 70.0!)
        Me.fs_code.Name = "fs_code"
        Me.fs_code.SizeF = New System.Drawing.SizeF(275.0!, 25.0!)
        '
        'XrLabel2
        '
        Me.XrLabel2.LocationFloat = New DevExpress.Utils.PointFloat(275.0!, 70.0!)
        Me.XrLabel2.Name = "XrLabel2"
        Me.XrLabel2.SizeF = New System.Drawing.SizeF(100.0!, 25.0!)
        Me.XrLabel2.Text = "التاريخ"
        '
        'fs_date
        '
        Me.fs_date.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 70.0!)
        Me.fs_date.Name = "fs_date"
        Me.fs_date.SizeF = New System.Drawing.SizeF(275.0!, 25.0!)
        '
        'XrLabel3
        '
        Me.XrLabel3.LocationFloat = New DevExpress.Utils.PointFloat(650.0!, 95.0!)
        Me.XrLabel3.Name = "XrLabel3"
        Me.XrLabel3.SizeF = New System.Drawing.SizeF(100.0!, 25.0!)
        Me.XrLabel3.Text = "المخزن"
        '
        'stor_name
        '
        Me.stor_name.LocationFloat = New DevExpress.Utils.PointFloat(375.0!, 95.0!)
        Me.stor_name.Name = "stor_name"
        Me.stor_name.SizeF = New System.Drawing.SizeF(275.0!, 25.0!)
        '
        'XrLabel4
        '
        Me.XrLabel4.LocationFloat = New DevExpress.Utils.PointFloat(275.0!, 95.0!)
        Me.XrLabel4.Name = "XrLabel4"
        Me.XrLabel4.SizeF = New System.Drawing.SizeF(100.0!, 25.0!)
        Me.XrLabel4.Text = "المستخدم"
        '
        'user_name
        '
        Me.user_name.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 95.0!)
        Me.user_name.Name = "user_name"
        Me.user_name.SizeF = New System.Drawing.SizeF(275.0!, 25.0!)
        '
        'XrLabel5
        '
        Me.XrLabel5.LocationFloat = New DevExpress.Utils.PointFloat(650.0!, 120.0!)
        Me.XrLabel5.Name = "XrLabel5"
        Me.XrLabel5.SizeF = New System.Drawing.SizeF(100.0!, 25.0!)
        Me.XrLabel5.Text = "ملاحظات"
        '
        'fs_memo
        '
        Me.fs_memo.LocationFloat = New DevExpress.Utils.PointFloat(375.0!, 120.0!)
        Me.fs_memo.Name = "fs_memo"
        Me.fs_memo.SizeF = New System.Drawing.SizeF(275.0!, 25.0!)
        '
        'XrLabel6
        '
        Me.XrLabel6.LocationFloat = New DevExpress.Utils.PointFloat(642.8571428571429!, 0.0!)
        Me.XrLabel6.Name = "XrLabel6"
        Me.XrLabel6.SizeF = New System.Drawing.SizeF(107.14!, 25.0!)
        Me.XrLabel6.Text = "الصنف"
        '
        'sf_k_name
        '
        Me.sf_k_name.LocationFloat = New DevExpress.Utils.PointFloat(642.8571428571429!, 0.0!)
        Me.sf_k_name.Name = "sf_k_name"
        Me.sf_k_name.SizeF = New System.Drawing.SizeF(107.14!, 25.0!)
        '
        'XrLabel7
        '
        Me.XrLabel7.LocationFloat = New DevExpress.Utils.PointFloat(535.7142857142858!, 0.0!)
        Me.XrLabel7.Name = "XrLabel7"
        Me.XrLabel7.SizeF = New System.Drawing.SizeF(107.14!, 25.0!)
        Me.XrLabel7.Text = "الوحدة"
        '
        'sf_k_unit_name
        '
        Me.sf_k_unit_name.LocationFloat = New DevExpress.Utils.PointFloat(535.7142857142858!, 0.0!)
        Me.sf_k_unit_name.Name = "sf_k_unit_name"
        Me.sf_k_unit_name.SizeF = New System.Drawing.SizeF(107.14!, 25.0!)
        '
        'XrLabel8
        '
        Me.XrLabel8.LocationFloat = New DevExpress.Utils.PointFloat(428.57142857142856!, 0.0!)
        Me.XrLabel8.Name = "XrLabel8"
        Me.XrLabel8.SizeF = New System.Drawing.SizeF(107.14!, 25.0!)
        Me.XrLabel8.Text = "الرصيد الدفتري"
        '
        'sf_raseed
        '
        Me.sf_raseed.LocationFloat = New DevExpress.Utils.PointFloat(428.57142857142856!, 0.0!)
        Me.sf_raseed.Name = "sf_raseed"
        Me.sf_raseed.SizeF = New System.Drawing.SizeF(107.14!, 25.0!)
        '
        'XrLabel9
        '
        Me.XrLabel9.LocationFloat = New DevExpress.Utils.PointFloat(321.42857142857144!, 0.0!)
        Me.XrLabel9.Name = "XrLabel9"
        Me.XrLabel9.SizeF = New System.Drawing.SizeF(107.14!, 25.0!)
        Me.XrLabel9.Text = "الكمية"
        '
        'sf_count
        '
        Me.sf_count.LocationFloat = New DevExpress.Utils.PointFloat(321.42857142857144!, 0.0!)
        Me.sf_count.Name = "sf_count"
        Me.sf_count.SizeF = New System.Drawing.SizeF(107.14!, 25.0!)
        '
        'XrLabel10
        '
        Me.XrLabel10.LocationFloat = New DevExpress.Utils.PointFloat(214.28571428571433!, 0.0!)
        Me.XrLabel10.Name = "XrLabel10"
        Me.XrLabel10.SizeF = New System.Drawing.SizeF(107.14!, 25.0!)
        Me.XrLabel10.Text = "الفرق"
        '
        'Added
        '
        Me.Added.LocationFloat = New DevExpress.Utils.PointFloat(214.28571428571433!, 0.0!)
        Me.Added.Name = "Added"
        Me.Added.SizeF = New System.Drawing.SizeF(107.14!, 25.0!)
        '
        'XrLabel11
        '
        Me.XrLabel11.LocationFloat = New DevExpress.Utils.PointFloat(107.14285714285711!, 0.0!)
        Me.XrLabel11.Name = "XrLabel11"
        Me.XrLabel11.SizeF = New System.Drawing.SizeF(107.14!, 25.0!)
        Me.XrLabel11.Text = "التكلفة"
        '
        'sf_cost
        '
        Me.sf_cost.LocationFloat = New DevExpress.Utils.PointFloat(107.14285714285711!, 0.0!)
        Me.sf_cost.Name = "sf_cost"
        Me.sf_cost.SizeF = New System.Drawing.SizeF(107.14!, 25.0!)
        '
        'XrLabel12
        '
        Me.XrLabel12.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 0.0!)
        Me.XrLabel12.Name = "XrLabel12"
        Me.XrLabel12.SizeF = New System.Drawing.SizeF(107.14!, 25.0!)
        Me.XrLabel12.Text = "القيمة"
        '
        'sf_total
        '
        Me.sf_total.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 0.0!)
        Me.sf_total.Name = "sf_total"
        Me.sf_total.SizeF = New System.Drawing.SizeF(107.14!, 25.0!)
        '
        'XrLabel13
        '
        Me.XrLabel13.LocationFloat = New DevExpress.Utils.PointFloat(642.8571428571429!, 0.0!)
        Me.XrLabel13.Name = "XrLabel13"
        Me.XrLabel13.SizeF = New System.Drawing.SizeF(107.14!, 25.0!)
        Me.XrLabel13.Text = "الإجمالي"
        '
        't_sf_raseed
        '
        Me.t_sf_raseed.LocationFloat = New DevExpress.Utils.PointFloat(428.57142857142856!, 0.0!)
        Me.t_sf_raseed.Name = "t_sf_raseed"
        Me.t_sf_raseed.Summary = New DevExpress.XtraReports.UI.XRSummary() With {.Func = DevExpress.XtraReports.UI.SummaryFunc.Sum, .Running = DevExpress.XtraReports.UI.SummaryRunning.Report}
        Me.t_sf_raseed.SizeF = New System.Drawing.SizeF(107.14!, 25.0!)
        '
        't_sf_count
        '
        Me.t_sf_count.LocationFloat = New DevExpress.Utils.PointFloat(321.42857142857144!, 0.0!)
        Me.t_sf_count.Name = "t_sf_count"
        Me.t_sf_count.Summary = New DevExpress.XtraReports.UI.XRSummary() With {.Func = DevExpress.XtraReports.UI.SummaryFunc.Sum, .Running = DevExpress.XtraReports.UI.SummaryRunning.Report}
        Me.t_sf_count.SizeF = New System.Drawing.SizeF(107.14!, 25.0!)
        '
        't_Added
        '
        Me.t_Added.LocationFloat = New DevExpress.Utils.PointFloat(214.28571428571433!, 0.0!)
        Me.t_Added.Name = "t_Added"
        Me.t_Added.Summary = New DevExpress.XtraReports.UI.XRSummary() With {.Func = DevExpress.XtraReports.UI.SummaryFunc.Sum, .Running = DevExpress.XtraReports.UI.SummaryRunning.Report}
        Me.t_Added.SizeF = New System.Drawing.SizeF(107.14!, 25.0!)
        '
        't_sf_total
        '
        Me.t_sf_total.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 0.0!)
        Me.t_sf_total.Name = "t_sf_total"
        Me.t_sf_total.Summary = New DevExpress.XtraReports.UI.XRSummary() With {.Func = DevExpress.XtraReports.UI.SummaryFunc.Sum, .Running = DevExpress.XtraReports.UI.SummaryRunning.Report}
        Me.t_sf_total.SizeF = New System.Drawing.SizeF(107.14!, 25.0!)
        '
        'gard_a4
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.TopMargin, Me.ReportHeader, Me.PageHeader, Me.Detail, Me.GroupFooter1, Me.BottomMargin})
        Me.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.RightToLeft = DevExpress.XtraReports.UI.RightToLeft.Yes
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Friend WithEvents TopMargin As DevExpress.XtraReports.UI.TopMarginBand
    Friend WithEvents ReportHeader As DevExpress.XtraReports.UI.ReportHeaderBand
    Friend WithEvents PageHeader As DevExpress.XtraReports.UI.PageHeaderBand
    Friend WithEvents Detail As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents GroupFooter1 As DevExpress.XtraReports.UI.GroupFooterBand
    Friend WithEvents BottomMargin As DevExpress.XtraReports.UI.BottomMarginBand
    Friend WithEvents Pic As DevExpress.XtraReports.UI.XRPictureBox
    Friend WithEvents copmpany As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents et1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents fs_code As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents fs_date As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents stor_name As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel4 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents user_name As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel5 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents fs_memo As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel6 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents sf_k_name As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel7 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents sf_k_unit_name As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel8 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents sf_raseed As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel9 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents sf_count As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel10 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Added As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel11 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents sf_cost As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel12 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents sf_total As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel13 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents t_sf_raseed As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents t_sf_count As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents t_Added As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents t_sf_total As DevExpress.XtraReports.UI.XRLabel
End Class
