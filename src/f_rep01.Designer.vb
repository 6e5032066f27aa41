<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class f_rep01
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
        Me.Branch_Head1_Ar = New DevExpress.XtraReports.UI.XRLabel()
        Me.Branch_Head2_Ar = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel1 = New DevExpress.XtraReports.UI.XRLabel()
        Me.user_name = New DevExpress.XtraReports.UI.XRLabel()
        Me.PageHeader = New DevExpress.XtraReports.UI.PageHeaderBand()
        Me.XrLabel2 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel3 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel4 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel5 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel6 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel7 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel8 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel9 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Detail = New DevExpress.XtraReports.UI.DetailBand()
        Me.gor_date = New DevExpress.XtraReports.UI.XRLabel()
        Me.gor_id = New DevExpress.XtraReports.UI.XRLabel()
        Me.gor_kind = New DevExpress.XtraReports.UI.XRLabel()
        Me.aprove = New DevExpress.XtraReports.UI.XRLabel()
        Me.total_ac_maden = New DevExpress.XtraReports.UI.XRLabel()
        Me.total_ac_dayen = New DevExpress.XtraReports.UI.XRLabel()
        Me.gor_memo = New DevExpress.XtraReports.UI.XRLabel()
        Me.user_add = New DevExpress.XtraReports.UI.XRLabel()
        Me.GroupFooter1 = New DevExpress.XtraReports.UI.GroupFooterBand()
        Me.XrLabel10 = New DevExpress.XtraReports.UI.XRLabel()
        Me.total_ac_maden_s = New DevExpress.XtraReports.UI.XRLabel()
        Me.total_ac_dayen_s = New DevExpress.XtraReports.UI.XRLabel()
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
        Me.ReportHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Pic, Me.Branch_Head1_Ar, Me.Branch_Head2_Ar, Me.XrLabel1, Me.user_name})
        Me.ReportHeader.HeightF = 120!
        Me.ReportHeader.Name = "ReportHeader"
        '
        'Pic
        '
        Me.Pic.LocationFloat = New DevExpress.Utils.PointFloat(0!, 0!)
        Me.Pic.Name = "Pic"
        Me.Pic.SizeF = New System.Drawing.SizeF(120!, 80!)
        '
        'Branch_Head1_Ar
        '
        Me.Branch_Head1_Ar.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Branch_Head1_Ar.LocationFloat = New DevExpress.Utils.PointFloat(420!, 0!)
        Me.Branch_Head1_Ar.Name = "Branch_Head1_Ar"
        Me.Branch_Head1_Ar.SizeF = New System.Drawing.SizeF(300!, 30!)
        Me.Branch_Head1_Ar.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'Branch_Head2_Ar
        '
        Me.Branch_Head2_Ar.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.Branch_Head2_Ar.LocationFloat = New DevExpress.Utils.PointFloat(420!, 30!)
        Me.Branch_Head2_Ar.Name = "Branch_Head2_Ar"
        Me.Branch_Head2_Ar.SizeF = New System.Drawing.SizeF(300!, 25!)
        Me.Branch_Head2_Ar.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'XrLabel1
        '
        Me.XrLabel1.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.XrLabel1.LocationFloat = New DevExpress.Utils.PointFloat(250!, 60!)
        Me.XrLabel1.Name = "XrLabel1"
        Me.XrLabel1.SizeF = New System.Drawing.SizeF(220!, 30!)
        Me.XrLabel1.Text = "قيود اليومية"
        Me.XrLabel1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'user_name
        '
        Me.user_name.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.user_name.LocationFloat = New DevExpress.Utils.PointFloat(0!, 90!)
        Me.user_name.Name = "user_name"
        Me.user_name.SizeF = New System.Drawing.SizeF(200!, 25!)
        Me.user_name.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'PageHeader
        '
        Me.PageHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrLabel2, Me.XrLabel3, Me.XrLabel4, Me.XrLabel5, Me.XrLabel6, Me.XrLabel7, Me.XrLabel8, Me.XrLabel9})
        Me.PageHeader.HeightF = 25!
        Me.PageHeader.Name = "PageHeader"
        '
        'XrLabel2
        '
        Me.XrLabel2.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.XrLabel2.LocationFloat = New DevExpress.Utils.PointFloat(630!, 0!)
        Me.XrLabel2.Name = "XrLabel2"
        Me.XrLabel2.SizeF = New System.Drawing.SizeF(90!, 25!)
        Me.XrLabel2.Text = "التاريخ"
        Me.XrLabel2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'XrLabel3
        '
        Me.XrLabel3.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.XrLabel3.LocationFloat = New DevExpress.Utils.PointFloat(540!, 0!)
        Me.XrLabel3.Name = "XrLabel3"
        Me.XrLabel3.SizeF = New System.Drawing.SizeF(90!, 25!)
        Me.XrLabel3.Text = "رقم القيد"
        Me.XrLabel3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'XrLabel4
        '
        Me.XrLabel4.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.XrLabel4.LocationFloat = New DevExpress.Utils.PointFloat(450!, 0!)
        Me.XrLabel4.Name = "XrLabel4"
        Me.XrLabel4.SizeF = New System.Drawing.SizeF(90!, 25!)
        Me.XrLabel4.Text = "نوع القيد"
        Me.XrLabel4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'XrLabel5
        '
        Me.XrLabel5.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.XrLabel5.LocationFloat = New DevExpress.Utils.PointFloat(360!, 0!)
        Me.XrLabel5.Name = "XrLabel5"
        Me.XrLabel5.SizeF = New System.Drawing.SizeF(90!, 25!)
        Me.XrLabel5.Text = "حالة القيد"
        Me.XrLabel5.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'XrLabel6
        '
        Me.XrLabel6.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.XrLabel6.LocationFloat = New DevExpress.Utils.PointFloat(270!, 0!)
        Me.XrLabel6.Name = "XrLabel6"
        Me.XrLabel6.SizeF = New System.Drawing.SizeF(90!, 25!)
        Me.XrLabel6.Text = "مدين"
        Me.XrLabel6.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'XrLabel7
        '
        Me.XrLabel7.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.XrLabel7.LocationFloat = New DevExpress.Utils.PointFloat(180!, 0!)
        Me.XrLabel7.Name = "XrLabel7"
        Me.XrLabel7.SizeF = New System.Drawing.SizeF(90!, 25!)
        Me.XrLabel7.Text = "دائن"
        Me.XrLabel7.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'XrLabel8
        '
        Me.XrLabel8.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.XrLabel8.LocationFloat = New DevExpress.Utils.PointFloat(90!, 0!)
        Me.XrLabel8.Name = "XrLabel8"
        Me.XrLabel8.SizeF = New System.Drawing.SizeF(90!, 25!)
        Me.XrLabel8.Text = "ملاحظات"
        Me.XrLabel8.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'XrLabel9
        '
        Me.XrLabel9.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.XrLabel9.LocationFloat = New DevExpress.Utils.PointFloat(0!, 0!)
        Me.XrLabel9.Name = "XrLabel9"
        Me.XrLabel9.SizeF = New System.Drawing.SizeF(90!, 25!)
        Me.XrLabel9.Text = "المستخدم"
        Me.XrLabel9.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'Detail
        '
        Me.Detail.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.gor_date, Me.gor_id, Me.gor_kind, Me.aprove, Me.total_ac_maden, Me.total_ac_dayen, Me.gor_memo, Me.user_add})
        Me.Detail.HeightF = 25!
        Me.Detail.Name = "Detail"
        '
        'gor_date
        '
        Me.gor_date.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.gor_date.LocationFloat = New DevExpress.Utils.PointFloat(630!, 0!)
        Me.gor_date.Name = "gor_date"
        Me.gor_date.SizeF = New System.Drawing.SizeF(90!, 25!)
        Me.gor_date.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'gor_id
        '
        Me.gor_id.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.gor_id.LocationFloat = New DevExpress.Utils.PointFloat(540!, 0!)
        Me.gor_id.Name = "gor_id"
        Me.gor_id.SizeF = New System.Drawing.SizeF(90!, 25!)
        Me.gor_id.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'gor_kind
        '
        Me.gor_kind.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.gor_kind.LocationFloat = New DevExpress.Utils.PointFloat(450!, 0!)
        Me.gor_kind.Name = "gor_kind"
        Me.gor_kind.SizeF = New System.Drawing.SizeF(90!, 25!)
        Me.gor_kind.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'aprove
        '
        Me.aprove.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.aprove.LocationFloat = New DevExpress.Utils.PointFloat(360!, 0!)
        Me.aprove.Name = "aprove"
        Me.aprove.SizeF = New System.Drawing.SizeF(90!, 25!)
        Me.aprove.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'total_ac_maden
        '
        Me.total_ac_maden.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.total_ac_maden.LocationFloat = New DevExpress.Utils.PointFloat(270!, 0!)
        Me.total_ac_maden.Name = "total_ac_maden"
        Me.total_ac_maden.SizeF = New System.Drawing.SizeF(90!, 25!)
        Me.total_ac_maden.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'total_ac_dayen
        '
        Me.total_ac_dayen.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.total_ac_dayen.LocationFloat = New DevExpress.Utils.PointFloat(180!, 0!)
        Me.total_ac_dayen.Name = "total_ac_dayen"
        Me.total_ac_dayen.SizeF = New System.Drawing.SizeF(90!, 25!)
        Me.total_ac_dayen.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'gor_memo
        '
        Me.gor_memo.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.gor_memo.LocationFloat = New DevExpress.Utils.PointFloat(90!, 0!)
        Me.gor_memo.Name = "gor_memo"
        Me.gor_memo.SizeF = New System.Drawing.SizeF(90!, 25!)
        Me.gor_memo.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'user_add
        '
        Me.user_add.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.user_add.LocationFloat = New DevExpress.Utils.PointFloat(0!, 0!)
        Me.user_add.Name = "user_add"
        Me.user_add.SizeF = New System.Drawing.SizeF(90!, 25!)
        Me.user_add.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'GroupFooter1
        '
        Me.GroupFooter1.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrLabel10, Me.total_ac_maden_s, Me.total_ac_dayen_s})
        Me.GroupFooter1.HeightF = 30!
        Me.GroupFooter1.Name = "GroupFooter1"
        '
        'XrLabel10
        '
        Me.XrLabel10.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.XrLabel10.LocationFloat = New DevExpress.Utils.PointFloat(630!, 0!)
        Me.XrLabel10.Name = "XrLabel10"
        Me.XrLabel10.SizeF = New System.Drawing.SizeF(90!, 25!)
        Me.XrLabel10.Text = "الإجمالي"
        Me.XrLabel10.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'total_ac_maden_s
        '
        Me.total_ac_maden_s.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.total_ac_maden_s.LocationFloat = New DevExpress.Utils.PointFloat(360!, 0!)
        Me.total_ac_maden_s.Name = "total_ac_maden_s"
        Me.total_ac_maden_s.SizeF = New System.Drawing.SizeF(90!, 25!)
        Me.total_ac_maden_s.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'total_ac_dayen_s
        '
        Me.total_ac_dayen_s.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.total_ac_dayen_s.LocationFloat = New DevExpress.Utils.PointFloat(270!, 0!)
        Me.total_ac_dayen_s.Name = "total_ac_dayen_s"
        Me.total_ac_dayen_s.SizeF = New System.Drawing.SizeF(90!, 25!)
        Me.total_ac_dayen_s.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'BottomMargin
        '
        Me.BottomMargin.HeightF = 50!
        Me.BottomMargin.Name = "BottomMargin"
        '
        'f_rep01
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
    Friend WithEvents Branch_Head1_Ar As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Branch_Head2_Ar As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents user_name As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PageHeader As DevExpress.XtraReports.UI.PageHeaderBand
    Friend WithEvents XrLabel2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel4 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel5 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel6 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel7 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel8 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel9 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Detail As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents gor_date As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents gor_id As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents gor_kind As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents aprove As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents total_ac_maden As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents total_ac_dayen As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents gor_memo As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents user_add As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupFooter1 As DevExpress.XtraReports.UI.GroupFooterBand
    Friend WithEvents XrLabel10 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents total_ac_maden_s As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents total_ac_dayen_s As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents BottomMargin As DevExpress.XtraReports.UI.BottomMarginBand
End Class
