<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class safi_maden
    Inherits DevExpress.XtraReports.UI.XtraReport

    'XtraReport overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Report Designer
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.TopMargin = New DevExpress.XtraReports.UI.TopMarginBand()
        Me.ReportHeader = New DevExpress.XtraReports.UI.ReportHeaderBand()
        Me.Pic = New DevExpress.XtraReports.UI.XRPictureBox()
        Me.copmpany_a = New DevExpress.XtraReports.UI.XRLabel()
        Me.eta = New DevExpress.XtraReports.UI.XRLabel()
        Me.copmpany_e = New DevExpress.XtraReports.UI.XRLabel()
        Me.ete = New DevExpress.XtraReports.UI.XRLabel()
        Me.desc = New DevExpress.XtraReports.UI.XRLabel()
        Me.PageHeader = New DevExpress.XtraReports.UI.PageHeaderBand()
        Me.XrLabel1 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel2 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel3 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel4 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel5 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel6 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Detail = New DevExpress.XtraReports.UI.DetailBand()
        Me.ac_code = New DevExpress.XtraReports.UI.XRLabel()
        Me.ac_name = New DevExpress.XtraReports.UI.XRLabel()
        Me.sms_mobile = New DevExpress.XtraReports.UI.XRLabel()
        Me.ac_maden = New DevExpress.XtraReports.UI.XRLabel()
        Me.ac_dayen = New DevExpress.XtraReports.UI.XRLabel()
        Me.rased = New DevExpress.XtraReports.UI.XRLabel()
        Me.GroupFooter1 = New DevExpress.XtraReports.UI.GroupFooterBand()
        Me.XrLabel7 = New DevExpress.XtraReports.UI.XRLabel()
        Me.raseds = New DevExpress.XtraReports.UI.XRLabel()
        Me.BottomMargin = New DevExpress.XtraReports.UI.BottomMarginBand()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'TopMargin
        '
        Me.TopMargin.HeightF = 50!
        Me.TopMargin.Name = "TopMargin"
        '
        'ReportHeader
        '
        Me.ReportHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Pic, Me.copmpany_a, Me.eta, Me.copmpany_e, Me.ete, Me.desc})
        Me.ReportHeader.HeightF = 110!
        Me.ReportHeader.Name = "ReportHeader"
        '
        'Pic
        '
        Me.Pic.LocationFloat = New DevExpress.Utils.PointFloat(0!, 0!)
        Me.Pic.Name = "Pic"
        Me.Pic.SizeF = New System.Drawing.SizeF(120!, 80!)
        '
        'copmpany_a
        '
        Me.copmpany_a.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.copmpany_a.LocationFloat = New DevExpress.Utils.PointFloat(420!, 0!)
        Me.copmpany_a.Name = "copmpany_a"
        Me.copmpany_a.SizeF = New System.Drawing.SizeF(300!, 30!)
        Me.copmpany_a.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'eta
        '
        Me.eta.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.eta.LocationFloat = New DevExpress.Utils.PointFloat(420!, 30!)
        Me.eta.Name = "eta"
        Me.eta.SizeF = New System.Drawing.SizeF(300!, 25!)
        Me.eta.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'copmpany_e
        '
        Me.copmpany_e.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.copmpany_e.LocationFloat = New DevExpress.Utils.PointFloat(130!, 0!)
        Me.copmpany_e.Name = "copmpany_e"
        Me.copmpany_e.SizeF = New System.Drawing.SizeF(280!, 30!)
        Me.copmpany_e.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'ete
        '
        Me.ete.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.ete.LocationFloat = New DevExpress.Utils.PointFloat(130!, 30!)
        Me.ete.Name = "ete"
        Me.ete.SizeF = New System.Drawing.SizeF(280!, 25!)
        Me.ete.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'desc
        '
        Me.desc.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.desc.LocationFloat = New DevExpress.Utils.PointFloat(200!, 70!)
        Me.desc.Name = "desc"
        Me.desc.SizeF = New System.Drawing.SizeF(320!, 30!)
        Me.desc.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'PageHeader
        '
        Me.PageHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrLabel1, Me.XrLabel2, Me.XrLabel3, Me.XrLabel4, Me.XrLabel5, Me.XrLabel6})
        Me.PageHeader.HeightF = 25!
        Me.PageHeader.Name = "PageHeader"
        '
        'XrLabel1
        '
        Me.XrLabel1.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.XrLabel1.LocationFloat = New DevExpress.Utils.PointFloat(610!, 0!)
        Me.XrLabel1.Name = "XrLabel1"
        Me.XrLabel1.SizeF = New System.Drawing.SizeF(110!, 25!)
        Me.XrLabel1.Text = "رقم الحساب"
        Me.XrLabel1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'XrLabel2
        '
        Me.XrLabel2.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.XrLabel2.LocationFloat = New DevExpress.Utils.PointFloat(500!, 0!)
        Me.XrLabel2.Name = "XrLabel2"
        Me.XrLabel2.SizeF = New System.Drawing.SizeF(110!, 25!)
        Me.XrLabel2.Text = "اسم الحساب"
        Me.XrLabel2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'XrLabel3
        '
        Me.XrLabel3.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.XrLabel3.LocationFloat = New DevExpress.Utils.PointFloat(390!, 0!)
        Me.XrLabel3.Name = "XrLabel3"
        Me.XrLabel3.SizeF = New System.Drawing.SizeF(110!, 25!)
        Me.XrLabel3.Text = "الجوال"
        Me.XrLabel3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'XrLabel4
        '
        Me.XrLabel4.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.XrLabel4.LocationFloat = New DevExpress.Utils.PointFloat(280!, 0!)
        Me.XrLabel4.Name = "XrLabel4"
        Me.XrLabel4.SizeF = New System.Drawing.SizeF(110!, 25!)
        Me.XrLabel4.Text = "مدين"
        Me.XrLabel4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'XrLabel5
        '
        Me.XrLabel5.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.XrLabel5.LocationFloat = New DevExpress.Utils.PointFloat(170!, 0!)
        Me.XrLabel5.Name = "XrLabel5"
        Me.XrLabel5.SizeF = New System.Drawing.SizeF(110!, 25!)
        Me.XrLabel5.Text = "دائن"
        Me.XrLabel5.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'XrLabel6
        '
        Me.XrLabel6.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.XrLabel6.LocationFloat = New DevExpress.Utils.PointFloat(60!, 0!)
        Me.XrLabel6.Name = "XrLabel6"
        Me.XrLabel6.SizeF = New System.Drawing.SizeF(110!, 25!)
        Me.XrLabel6.Text = "الرصيد"
        Me.XrLabel6.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'Detail
        '
        Me.Detail.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.ac_code, Me.ac_name, Me.sms_mobile, Me.ac_maden, Me.ac_dayen, Me.rased})
        Me.Detail.HeightF = 25!
        Me.Detail.Name = "Detail"
        '
        'ac_code
        '
        Me.ac_code.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.ac_code.LocationFloat = New DevExpress.Utils.PointFloat(610!, 0!)
        Me.ac_code.Name = "ac_code"
        Me.ac_code.SizeF = New System.Drawing.SizeF(110!, 25!)
        Me.ac_code.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'ac_name
        '
        Me.ac_name.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.ac_name.LocationFloat = New DevExpress.Utils.PointFloat(500!, 0!)
        Me.ac_name.Name = "ac_name"
        Me.ac_name.SizeF = New System.Drawing.SizeF(110!, 25!)
        Me.ac_name.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'sms_mobile
        '
        Me.sms_mobile.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.sms_mobile.LocationFloat = New DevExpress.Utils.PointFloat(390!, 0!)
        Me.sms_mobile.Name = "sms_mobile"
        Me.sms_mobile.SizeF = New System.Drawing.SizeF(110!, 25!)
        Me.sms_mobile.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'ac_maden
        '
        Me.ac_maden.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.ac_maden.LocationFloat = New DevExpress.Utils.PointFloat(280!, 0!)
        Me.ac_maden.Name = "ac_maden"
        Me.ac_maden.SizeF = New System.Drawing.SizeF(110!, 25!)
        Me.ac_maden.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'ac_dayen
        '
        Me.ac_dayen.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.ac_dayen.LocationFloat = New DevExpress.Utils.PointFloat(170!, 0!)
        Me.ac_dayen.Name = "ac_dayen"
        Me.ac_dayen.SizeF = New System.Drawing.SizeF(110!, 25!)
        Me.ac_dayen.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'rased
        '
        Me.rased.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.rased.LocationFloat = New DevExpress.Utils.PointFloat(60!, 0!)
        Me.rased.Name = "rased"
        Me.rased.SizeF = New System.Drawing.SizeF(110!, 25!)
        Me.rased.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'GroupFooter1
        '
        Me.GroupFooter1.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrLabel7, Me.raseds})
        Me.GroupFooter1.HeightF = 30!
        Me.GroupFooter1.Name = "GroupFooter1"
        '
        'XrLabel7
        '
        Me.XrLabel7.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.XrLabel7.LocationFloat = New DevExpress.Utils.PointFloat(610!, 0!)
        Me.XrLabel7.Name = "XrLabel7"
        Me.XrLabel7.SizeF = New System.Drawing.SizeF(110!, 25!)
        Me.XrLabel7.Text = "الرصيد"
        Me.XrLabel7.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'raseds
        '
        Me.raseds.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.raseds.LocationFloat = New DevExpress.Utils.PointFloat(500!, 0!)
        Me.raseds.Name = "raseds"
        Me.raseds.SizeF = New System.Drawing.SizeF(110!, 25!)
        Me.raseds.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'BottomMargin
        '
        Me.BottomMargin.HeightF = 50!
        Me.BottomMargin.Name = "BottomMargin"
        '
        'safi_maden
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.TopMargin, Me.ReportHeader, Me.PageHeader, Me.Detail, Me.GroupFooter1, Me.BottomMargin})
        Me.Margins = New System.Drawing.Printing.Margins(50, 50, 50, 50)
        Me.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.Version = "16.2"
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Friend WithEvents TopMargin As DevExpress.XtraReports.UI.TopMarginBand
    Friend WithEvents ReportHeader As DevExpress.XtraReports.UI.ReportHeaderBand
    Friend WithEvents Pic As DevExpress.XtraReports.UI.XRPictureBox
    Friend WithEvents copmpany_a As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents eta As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents copmpany_e As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents ete As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents desc As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PageHeader As DevExpress.XtraReports.UI.PageHeaderBand
    Friend WithEvents XrLabel1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel4 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel5 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel6 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Detail As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents ac_code As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents ac_name As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents sms_mobile As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents ac_maden As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents ac_dayen As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents rased As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupFooter1 As DevExpress.XtraReports.UI.GroupFooterBand
    Friend WithEvents XrLabel7 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents raseds As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents BottomMargin As DevExpress.XtraReports.UI.BottomMarginBand
End Class
