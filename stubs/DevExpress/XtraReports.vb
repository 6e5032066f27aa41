' Stand-in for the DevExpress library (DevExpress.XtraPrinting, XtraReports and XtraReports.UI).
' Not DevExpress code: reports are components whose text is shown in a plain window or written to
' standard output; nothing is sent to a printer.
Imports System.Data
Imports System.Drawing.Printing
Imports System.Linq
Imports DevExpress.Utils
Imports DevExpress.XtraPrinting

Namespace DevExpress.XtraPrinting
    <Flags>
    Public Enum BorderSide
        None = 0
        Left = 1
        Top = 2
        Right = 4
        Bottom = 8
        All = 15
    End Enum
    Public Enum TextAlignment
        TopLeft = 1
        TopRight
        MiddleLeft
        MiddleCenter
        MiddleRight
    End Enum
    Public Enum ImageSizeMode
        StretchImage = 1
    End Enum
    Public Enum PageInfo
        DateTime = 1
    End Enum

    Public Structure PaddingInfo
        Public Property Left As Integer
        Public Property Right As Integer
        Public Property Top As Integer
        Public Property Bottom As Integer
        Public Property Dpi As Single
        Public Sub New(left As Integer, right As Integer, top As Integer, bottom As Integer, dpi As Single)
            Me.Left = left : Me.Right = right : Me.Top = top : Me.Bottom = bottom : Me.Dpi = dpi
        End Sub
    End Structure

    Public Class PrintDocumentEventArgs
        Inherits EventArgs
        Public ReadOnly Property PrintDocument As PrintDocument
        Public Sub New(document As PrintDocument)
            PrintDocument = document
        End Sub
    End Class
    Public Delegate Sub PrintDocumentEventHandler(sender As Object, e As PrintDocumentEventArgs)

    Public Class PrintingSystemBase
        Inherits Component
        Public Event StartPrint As PrintDocumentEventHandler
        Friend Sub OnStartPrint(e As PrintDocumentEventArgs)
            RaiseEvent StartPrint(Me, e)
        End Sub
    End Class
End Namespace

Namespace DevExpress.XtraPrinting.BarCode
    Public MustInherit Class BarCodeGeneratorBase
    End Class
    Public Class Code128Generator
        Inherits BarCodeGeneratorBase
    End Class
End Namespace

Namespace DevExpress.XtraReports
    Public Enum ScriptLanguage
        VisualBasic = 1
    End Enum
End Namespace

Namespace DevExpress.XtraReports.UI
    Public Enum RightToLeft
        No = 1
        Yes = 2
    End Enum
    Public Enum ReportUnit
        TenthsOfAMillimeter = 1
    End Enum
    Public Enum SummaryFunc
        RecordNumber = 1
        Sum = 2
    End Enum
    Public Enum SummaryRunning
        Group = 1
        Report = 2
    End Enum

    Public Class StylePriority
        Public Property UseBackColor As Boolean = True
        Public Property UseBorders As Boolean = True
        Public Property UseBorderWidth As Boolean = True
        Public Property UseFont As Boolean = True
        Public Property UseForeColor As Boolean = True
        Public Property UsePadding As Boolean = True
        Public Property UseTextAlignment As Boolean = True
    End Class

    ' XRBinding("Text", dataSet, "table.column"[, format]): an unknown table or column gives "".
    Public Class XRBinding
        Public ReadOnly Property PropertyName As String
        Public ReadOnly Property DataSource As Object
        Public ReadOnly Property DataMember As String
        Public ReadOnly Property FormatString As String
        Public Sub New(propertyName As String, dataSource As Object, dataMember As String)
            Me.New(propertyName, dataSource, dataMember, Nothing)
        End Sub
        Public Sub New(propertyName As String, dataSource As Object, dataMember As String, formatString As String)
            Me.PropertyName = propertyName : Me.DataSource = dataSource : Me.DataMember = dataMember : Me.FormatString = formatString
        End Sub

        Friend Function Resolve(report As XtraReport, row As Integer) As String
            Dim src = If(DataSource, report.DataSource), reportTable = report.ReportTable()
            Dim dot = DataMember.LastIndexOf("."c), t = TryCast(src, DataTable)
            Dim ds = TryCast(src, DataSet)
            If ds IsNot Nothing Then t = If(dot < 0, reportTable, If(ds.Tables.Contains(DataMember.Substring(0, dot)), ds.Tables(DataMember.Substring(0, dot)), Nothing))
            Dim col = DataMember.Substring(dot + 1)
            If t Is Nothing OrElse Not t.Columns.Contains(col) Then Return ""
            Dim r = If(t Is reportTable, row, 0)
            If r >= t.Rows.Count OrElse IsDBNull(t.Rows(r)(col)) Then Return ""
            Return If(String.IsNullOrEmpty(FormatString), Convert.ToString(t.Rows(r)(col)), String.Format(FormatString, t.Rows(r)(col)))
        End Function

        ' The column's sum over the report's rows (a Sum summary).
        Friend Function Total(report As XtraReport) As String
            Dim t = report.ReportTable(), col = DataMember.Substring(DataMember.LastIndexOf("."c) + 1), s As Double = 0
            If t Is Nothing OrElse Not t.Columns.Contains(col) Then Return ""
            For Each r As DataRow In t.Rows
                If Not IsDBNull(r(col)) Then s += Val(r(col).ToString())
            Next
            Return If(String.IsNullOrEmpty(FormatString), s.ToString(), String.Format(FormatString, s))
        End Function
    End Class
    Public Class XRBindingCollection
        Inherits List(Of XRBinding)
    End Class
    Public Class XRControlCollection
        Inherits List(Of XRControl)
    End Class

    Public Class XRControl
        Inherits Component
        Public Property Name As String
        Public Overridable Property Text As String = ""
        Public Property Font As Font
        Public Property ForeColor As Color
        Public Property BackColor As Color
        Public Property Borders As BorderSide
        Public Property BorderWidth As Single
        Public Property Dpi As Single
        Public Property LocationFloat As PointFloat
        Public Property SizeF As SizeF
        Public Property Padding As PaddingInfo
        Public Property TextAlignment As TextAlignment
        Public Property RightToLeft As RightToLeft
        Public Property CanGrow As Boolean
        Public Property KeepTogether As Boolean
        Public Property LockedInUserDesigner As Boolean
        Public ReadOnly Property StylePriority As New StylePriority
        Public ReadOnly Property DataBindings As New XRBindingCollection
        Public ReadOnly Property Controls As New XRControlCollection

        ' The text this control prints for the given row of the report's table.
        Friend Overridable Function DisplayText(report As XtraReport, row As Integer) As String
            Dim b = DataBindings.Find(Function(x) x.PropertyName = "Text")
            Return If(b Is Nothing, Text, b.Resolve(report, row))
        End Function

        ' Lines of this band: its controls top to bottom, right to left within a line.
        Friend Sub AppendLines(lines As List(Of String), report As XtraReport, row As Integer)
            For Each g In Controls.GroupBy(Function(c) CInt(c.LocationFloat.Y)).OrderBy(Function(x) x.Key)
                Dim texts = g.OrderByDescending(Function(c) c.LocationFloat.X).Select(Function(c) c.DisplayText(report, row)).Where(Function(s) Not String.IsNullOrEmpty(s)).ToArray()
                If texts.Length > 0 Then lines.Add(String.Join(" | ", texts))
            Next
        End Sub
    End Class

    Public Class XRSummary
        Public Property Func As SummaryFunc
        Public Property Running As SummaryRunning
    End Class

    Public Class XRLabel
        Inherits XRControl
        Public Property Multiline As Boolean
        Public Property Summary As XRSummary
        Friend Overrides Function DisplayText(report As XtraReport, row As Integer) As String
            If Summary IsNot Nothing AndAlso Summary.Func = SummaryFunc.RecordNumber Then Return (row + 1).ToString()
            Dim b = DataBindings.Find(Function(x) x.PropertyName = "Text")
            If Summary IsNot Nothing AndAlso Summary.Func = SummaryFunc.Sum AndAlso b IsNot Nothing Then Return b.Total(report)
            Return MyBase.DisplayText(report, row)
        End Function
    End Class
    Public Class XRTableCell
        Inherits XRLabel
    End Class
    Public Class XRPictureBox
        Inherits XRControl
        Public Property Image As Image
        Public Property Sizing As ImageSizeMode
        Friend Overrides Function DisplayText(report As XtraReport, row As Integer) As String
            Return If(Image Is Nothing, "", "[image " & Image.Width & "x" & Image.Height & "]")
        End Function
    End Class
    Public Class XRBarCode
        Inherits XRControl
        Public Property AutoModule As Boolean
        Public Property [Module] As Single
        Public Property ShowText As Boolean = True
        Public Property Symbology As BarCode.BarCodeGeneratorBase
        Friend Overrides Function DisplayText(report As XtraReport, row As Integer) As String
            Dim s = MyBase.DisplayText(report, row)
            Return If(s = "", "", "[barcode " & s & "]")
        End Function
    End Class
    Public Class XRLine
        Inherits XRControl
        Public Property LineWidth As Integer
        Friend Overrides Function DisplayText(report As XtraReport, row As Integer) As String
            Return New String("-"c, 30)
        End Function
    End Class
    Public Class XRPageInfo
        Inherits XRControl
        Public Property PageInfo As PageInfo
        Public Property Format As String
        Friend Overrides Function DisplayText(report As XtraReport, row As Integer) As String
            If PageInfo = XtraPrinting.PageInfo.DateTime Then Return If(String.IsNullOrEmpty(Format), Date.Now.ToString(), String.Format(Format, Date.Now))
            Return String.Format(If(String.IsNullOrEmpty(Format), "{0} / {1}", Format), 1, 1)
        End Function
    End Class

    Public Class Band
        Inherits XRControl
        Public Property HeightF As Single
        Public Property SnapLinePadding As PaddingInfo
    End Class
    Public Class DetailBand
        Inherits Band
        Public Property KeepTogetherWithDetailReports As Boolean
    End Class
    Public Class TopMarginBand
        Inherits Band
    End Class
    Public Class BottomMarginBand
        Inherits Band
    End Class
    Public Class ReportHeaderBand
        Inherits Band
    End Class
    Public Class PageHeaderBand
        Inherits Band
    End Class
    Public Class PageFooterBand
        Inherits Band
    End Class
    Public Class GroupFooterBand
        Inherits Band
    End Class
    Public Class BandCollection
        Inherits List(Of Band)
    End Class

    Public Class XtraReport
        Inherits Band
        Implements ISupportInitialize
        Private Shared ReadOnly BandOrder As Type() = {GetType(TopMarginBand), GetType(ReportHeaderBand), GetType(PageHeaderBand),
            GetType(DetailBand), GetType(GroupFooterBand), GetType(PageFooterBand), GetType(BottomMarginBand)}

        Public ReadOnly Property Bands As New BandCollection
        Public ReadOnly Property ComponentStorage As New List(Of IComponent)
        Public Property Margins As Margins
        Public Property Landscape As Boolean
        Public Property PageHeight As Integer
        Public Property PageWidth As Integer
        Public Property PaperKind As PaperKind
        Public Property ReportUnit As ReportUnit
        Public Property ScriptLanguage As ScriptLanguage
        Public Property SnapGridSize As Single
        Public Property Version As String
        Public Property DataSource As Object
        Public Property DataMember As String
        Public Property DataAdapter As Object
        Public Property PrinterName As String
        Public ReadOnly Property PrintingSystem As New PrintingSystemBase

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        ' The table named by DataMember in the DataSet (its first table when DataMember is empty).
        Friend Function ReportTable() As DataTable
            Dim ds = TryCast(DataSource, DataSet)
            If ds Is Nothing Then Return TryCast(DataSource, DataTable)
            If String.IsNullOrEmpty(DataMember) Then Return If(ds.Tables.Count > 0, ds.Tables(0), Nothing)
            Return If(ds.Tables.Contains(DataMember), ds.Tables(DataMember), Nothing)
        End Function

        ' The report as text: header bands, one detail block per row, footers.
        Friend Function BuildLines() As List(Of String)
            Dim lines As New List(Of String), t = ReportTable()
            For Each b In Bands.OrderBy(Function(x) Array.IndexOf(BandOrder, x.GetType()))
                If TypeOf b Is DetailBand AndAlso t IsNot Nothing Then
                    For i = 0 To t.Rows.Count - 1
                        b.AppendLines(lines, Me, i)
                    Next
                Else
                    b.AppendLines(lines, Me, 0)
                End If
            Next
            Return lines
        End Function

        Public Sub Print()
            Dim pd As New PrintDocument()
            Try
                If Not String.IsNullOrEmpty(PrinterName) Then pd.PrinterSettings.PrinterName = PrinterName
            Catch ex As NullReferenceException ' Mono, for a printer its print system does not know
            End Try
            PrintingSystem.OnStartPrint(New PrintDocumentEventArgs(pd))
            Console.Out.WriteLine("PRINT printer=" & pd.PrinterSettings.PrinterName & " copies=" & pd.PrinterSettings.Copies)
            For Each l In BuildLines()
                Console.Out.WriteLine(l)
            Next
            Console.Out.Flush()
        End Sub

        Public Sub ShowPreview()
            Dim f As New Form With {.Text = If(Name, Me.GetType().Name), .Size = New Size(600, 700)}
            Dim box As New TextBox With {.Multiline = True, .ReadOnly = True, .ScrollBars = ScrollBars.Both, .Dock = DockStyle.Fill,
                .RightToLeft = System.Windows.Forms.RightToLeft.Yes, .Lines = BuildLines().ToArray()}
            Dim btn As New Button With {.Text = "Print", .Dock = DockStyle.Top}
            AddHandler btn.Click, Sub() Print()
            f.Controls.Add(box)
            f.Controls.Add(btn)
            f.Show()
        End Sub
    End Class
End Namespace
