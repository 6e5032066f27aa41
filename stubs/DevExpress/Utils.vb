' Stand-in for the DevExpress library (DevExpress.Utils, DevExpress.DataAccess.Sql and namespaces
' the program only imports). Not DevExpress code: only what the program uses.
Namespace DevExpress.Utils
    Public Enum HorzAlignment
        Center = 1
        Far = 2
    End Enum
    Public Enum VertAlignment
        Top = 1
    End Enum
    Public Enum FormatType
        Numeric = 1
    End Enum
    Public Enum DefaultBoolean
        [True] = 1
    End Enum

    Public Structure PointFloat
        Public Property X As Single
        Public Property Y As Single
        Public Sub New(x As Single, y As Single)
            Me.X = x : Me.Y = y
        End Sub
    End Structure

    Public Class AppearanceOptions
        Public Property UseFont As Boolean
        Public Property UseForeColor As Boolean
        Public Property UseBackColor As Boolean
        Public Property UseTextOptions As Boolean
    End Class

    Public Class TextOptions
        Public Property HAlignment As HorzAlignment
        Public Property VAlignment As VertAlignment
    End Class

    Public Class AppearanceObject
        Public Property Font As Font
        Public Property ForeColor As Color
        Public Property BackColor As Color
        Public ReadOnly Property Options As New AppearanceOptions
        Public ReadOnly Property TextOptions As New TextOptions

        ' Puts the used colours and font on a control (Transparent text drawn visibly).
        Friend Sub ApplyTo(c As Control)
            If Options.UseFont AndAlso Font IsNot Nothing Then c.Font = Font
            If Options.UseForeColor Then c.ForeColor = If(ForeColor.A = 0, SystemColors.ControlText, ForeColor)
            If Options.UseBackColor AndAlso BackColor.A = 255 Then c.BackColor = BackColor
        End Sub
    End Class

    Public Class FormatInfo
        Public Property FormatType As FormatType
    End Class

    Public Class ToolTipTitleItem
        Public Property Text As String
    End Class

    Public Class ToolTipItemCollection
        Inherits List(Of ToolTipTitleItem)
    End Class

    Public Class SuperToolTip
        Public ReadOnly Property Items As New ToolTipItemCollection
    End Class

    Public Class ToolTipController
        Inherits Component
        Private ReadOnly tip As New ToolTip
        Public Sub New(container As IContainer)
            container.Add(Me)
        End Sub
        Public Sub SetSuperTip(control As Control, superTip As SuperToolTip)
            tip.SetToolTip(control, String.Join(Environment.NewLine, superTip.Items.ConvertAll(Function(i) i.Text)))
        End Sub
    End Class
End Namespace

Namespace DevExpress.DataAccess.Sql
    Public Class Table
        Public Property Name As String
    End Class
    Public Class ColumnExpression
        Public Property ColumnName As String
        Public Property Table As Table
    End Class
    Public Class Column
        Public Property Expression As ColumnExpression
    End Class
    Public MustInherit Class SqlQuery
        Public Property Name As String
    End Class
    Public Class SelectQuery
        Inherits SqlQuery
        Public ReadOnly Property Columns As New List(Of Column)
        Public ReadOnly Property Tables As New List(Of Table)
    End Class
    Public Class SqlDataSource
        Inherits Component
        Public Sub New(container As IContainer)
            container.Add(Me)
        End Sub
        Public Property Name As String
        Public Property ConnectionName As String
        Public Property ResultSchemaSerializable As String
        Public ReadOnly Property Queries As New List(Of SqlQuery)
    End Class
End Namespace

Namespace DevExpress.Utils.Menu
    Public Class ImportsAnchor
    End Class
End Namespace
Namespace DevExpress.Utils.FormShadow
    Public Class ImportsAnchor
    End Class
End Namespace
Namespace DevExpress.Skins
    Public Class ImportsAnchor
    End Class
End Namespace
Namespace DevExpress.LookAndFeel
    Public Class ImportsAnchor
    End Class
End Namespace
Namespace DevExpress.XtraBars.Ribbon
    Public Class ImportsAnchor
    End Class
End Namespace
Namespace DevExpress.XtraGrid.Views.Grid
    Public Class ImportsAnchor
    End Class
End Namespace
Namespace DevExpress.XtraGrid.Views.Base
    Public Class ImportsAnchor
    End Class
End Namespace
Namespace DevExpress.XtraTreeList.Nodes
    Public Class ImportsAnchor
    End Class
End Namespace
Namespace DevExpress.XtraWizard
    Public Class ImportsAnchor
    End Class
End Namespace
Namespace DevExpress.XtraPrinting.Drawing
    Public Class ImportsAnchor
    End Class
End Namespace
Namespace DevExpress.XtraReports.UserDesigner
    Public Class ImportsAnchor
    End Class
End Namespace
