' Stand-in for the DevExpress library (DevExpress.XtraBars, XtraBars.Navigation, XtraTab,
' XtraTabbedMdi). Not DevExpress code: plain Windows Forms containers and components.
Imports DevExpress.Utils

Namespace DevExpress.XtraBars
    Public Class BarDockControl
        Inherits Control
        Public Property Manager As BarManager
    End Class
    Public Class BarDockControls
        Inherits List(Of BarDockControl)
    End Class
    Public Class BarManager
        Inherits Component
        Implements ISupportInitialize
        Public Sub New(container As IContainer)
            container.Add(Me)
        End Sub
        Public ReadOnly Property DockControls As New BarDockControls
        Public Property Form As Control
        Public Property MaxItemId As Integer
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace

Namespace DevExpress.XtraBars.Navigation
    Public Enum ItemShowMode
        Text = 1
    End Enum
    Public Class NavigationPageProperties
        Public Property ShowMode As ItemShowMode
    End Class
    Public Class NavigationPageBase
        Inherits TabPage
    End Class
    Public Class NavigationPage
        Inherits NavigationPageBase
        Public Property Image As Image
        Public ReadOnly Property Appearance As New AppearanceObject
        Public ReadOnly Property Properties As New NavigationPageProperties
        Public Property Caption As String
            Get
                Return Text
            End Get
            Set(value As String)
                Text = value
            End Set
        End Property
    End Class
    Public Class NavigationPaneButtonAppearance
        Public ReadOnly Property Normal As New AppearanceObject
        Public ReadOnly Property Hovered As New AppearanceObject
        Public ReadOnly Property Pressed As New AppearanceObject
    End Class
    Public Class NavigationPanePageProperties
        Public ReadOnly Property AppearanceCaption As New AppearanceObject
    End Class
    Public Class NavigationPageCollection
        Private ReadOnly owner As NavigationPane
        Friend Sub New(owner As NavigationPane)
            Me.owner = owner
        End Sub
        Public Sub AddRange(pages As NavigationPageBase())
            For Each p In pages
                If Not owner.TabPages.Contains(p) Then owner.TabPages.Add(p)
            Next
        End Sub
    End Class
    Public Class NavigationPane
        Inherits TabControl
        Implements ISupportInitialize
        Public Sub New()
            Pages = New NavigationPageCollection(Me)
        End Sub
        Public Shadows ReadOnly Property Appearance As New AppearanceObject
        Public ReadOnly Property AppearanceButton As New NavigationPaneButtonAppearance
        Public ReadOnly Property PageProperties As New NavigationPanePageProperties
        Public ReadOnly Property Pages As NavigationPageCollection
        Public Property RegularSize As Size
        Public Property SelectedPage As NavigationPageBase
            Get
                Return TryCast(SelectedTab, NavigationPageBase)
            End Get
            Set(value As NavigationPageBase)
                SelectedTab = value
            End Set
        End Property
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace

Namespace DevExpress.XtraTab
    Public Enum ClosePageButtonShowMode
        InAllTabPageHeaders = 1
    End Enum
    <Flags>
    Public Enum TabButtons
        Prev = 1
        [Next] = 2
        Close = 4
        [Default] = 8
    End Enum
    Public Enum TabButtonShowMode
        Always = 1
    End Enum
End Namespace

Namespace DevExpress.XtraTabbedMdi
    Public Class XtraTabbedMdiManager
        Inherits Component
        Implements ISupportInitialize
        Public Sub New(container As IContainer)
            container.Add(Me)
        End Sub
        Public Property MdiParent As Form
        Public Property ClosePageButtonShowMode As XtraTab.ClosePageButtonShowMode
        Public Property HeaderButtons As XtraTab.TabButtons
        Public Property HeaderButtonsShowMode As XtraTab.TabButtonShowMode
        Public Property UseFormIconAsPageImage As DefaultBoolean
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace
