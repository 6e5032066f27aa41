' Stand-in for the DevExpress library (DevExpress.XtraEditors with its Controls, Mask and Repository
' namespaces). Not DevExpress code: editors built on the nearest Windows Forms control.
Imports System.Globalization
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Mask
Imports DevExpress.XtraEditors.Repository

Namespace DevExpress.XtraEditors.Controls
    Public Enum BorderStyles
        NoBorder = 1
        Simple = 2
    End Enum
    Public Enum ButtonPredefines
        Combo = 1
    End Enum
    Public Class EditorButton
        Public Property Kind As ButtonPredefines
        Public Sub New()
        End Sub
        Public Sub New(kind As ButtonPredefines)
            Me.Kind = kind
        End Sub
    End Class
    Public Class EditorButtonCollection
        Inherits List(Of EditorButton)
    End Class
    Public Class RadioGroupItem
        Public Property Value As Object
        Public Property Description As String
        Public Sub New(value As Object, description As String)
            Me.Value = value : Me.Description = description
        End Sub
    End Class
    Public Class RadioGroupItemCollection
        Inherits List(Of RadioGroupItem)
    End Class
End Namespace

Namespace DevExpress.XtraEditors.Mask
    Public Enum MaskType
        Numeric = 1
    End Enum
    Public Class MaskProperties
        Public Property EditMask As String
        Public Property MaskType As MaskType
        Public Property UseMaskAsDisplayFormat As Boolean
    End Class
End Namespace

Namespace DevExpress.XtraEditors.Repository
    ' The editor's settings; the editor applies them when the designer ends their initialisation.
    Public Class RepositoryItem
        Inherits Component
        Implements ISupportInitialize
        Friend Event Changed As EventHandler
        Public ReadOnly Property Appearance As New AppearanceObject
        Public Property AutoHeight As Boolean = True
        Public Property BorderStyle As BorderStyles
        Public Property [ReadOnly] As Boolean
        Public ReadOnly Property DisplayFormat As New FormatInfo
        Public ReadOnly Property EditFormat As New FormatInfo
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub
    End Class
    Public Class RepositoryItemTextEdit
        Inherits RepositoryItem
        Public ReadOnly Property Mask As New MaskProperties
    End Class
    Public Class RepositoryItemButtonEdit
        Inherits RepositoryItemTextEdit
        Public ReadOnly Property Buttons As New EditorButtonCollection
    End Class
    Public Class RepositoryItemTimeEdit
        Inherits RepositoryItemButtonEdit
    End Class
    Public Class RepositoryItemDateEdit
        Inherits RepositoryItemButtonEdit
        Public ReadOnly Property CalendarTimeProperties As New RepositoryItemTimeEdit
    End Class
    Public Class RepositoryItemSpinEdit
        Inherits RepositoryItemButtonEdit
        Public Property MinValue As Decimal
        Public Property MaxValue As Decimal
    End Class
    Public Class RepositoryItemRadioGroup
        Inherits RepositoryItem
        Public ReadOnly Property Items As New RadioGroupItemCollection
        Public Property GlyphAlignment As HorzAlignment
    End Class
    Public Class RepositoryItemToggleSwitch
        Inherits RepositoryItem
        Public Property OnText As String = "On"
        Public Property OffText As String = "Off"
        Public Property ValueOff As Object = False
    End Class
End Namespace

Namespace DevExpress.XtraEditors
    Public Enum ImageLocation
        TopLeft = 1
        MiddleCenter
        MiddleLeft
        BottomCenter
    End Enum
    Public Enum LabelAutoSizeMode
        Horizontal = 1
    End Enum

    ' EditValue and Text are kept in step; EditValueChanged lets Binding follow EditValue.
    Public Class TextEdit
        Inherits TextBox
        Private _value As Object, _sync As Boolean
        Public Event EditValueChanged As EventHandler
        Public ReadOnly Property Properties As RepositoryItemTextEdit
        Public Property EnterMoveNextControl As Boolean

        Public Sub New()
            Properties = CreateProperties()
            AutoSize = False
            AddHandler Properties.Changed, AddressOf ApplyProperties
        End Sub

        Friend Overridable Function CreateProperties() As RepositoryItemTextEdit
            Return New RepositoryItemTextEdit
        End Function
        Friend Overridable Function FormatValue(v As Object) As String
            Return Convert.ToString(v)
        End Function
        Friend Overridable Function ParseText(t As String) As Object
            Return t
        End Function

        Private Sub ApplyProperties(sender As Object, e As EventArgs)
            Dim p = Properties
            p.Appearance.ApplyTo(Me)
            If p.Appearance.Options.UseTextOptions Then
                If p.Appearance.TextOptions.HAlignment = HorzAlignment.Center Then TextAlign = HorizontalAlignment.Center
                If p.Appearance.TextOptions.HAlignment = HorzAlignment.Far Then TextAlign = HorizontalAlignment.Right
            End If
            If p.BorderStyle = BorderStyles.NoBorder Then MyBase.BorderStyle = System.Windows.Forms.BorderStyle.None
            If p.BorderStyle = BorderStyles.Simple Then MyBase.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
            If p.AutoHeight Then AutoSize = True
            Me.ReadOnly = p.ReadOnly
        End Sub

        Public Property EditValue As Object
            Get
                Return _value
            End Get
            Set(value As Object)
                Dim changed = Not Equals(value, _value)
                _value = value
                _sync = True
                Try
                    Text = FormatValue(value)
                Finally
                    _sync = False
                End Try
                If changed Then RaiseEvent EditValueChanged(Me, EventArgs.Empty)
            End Set
        End Property

        Protected Overrides Sub OnTextChanged(e As EventArgs)
            If Not _sync Then
                Dim v = ParseText(Text)
                If Not Equals(v, _value) Then
                    _value = v
                    RaiseEvent EditValueChanged(Me, EventArgs.Empty)
                End If
            End If
            MyBase.OnTextChanged(e)
        End Sub

        Protected Overrides Sub OnKeyDown(e As KeyEventArgs)
            MyBase.OnKeyDown(e)
            If EnterMoveNextControl AndAlso e.KeyCode = Keys.Enter AndAlso Not e.Handled AndAlso Focused Then
                Dim f = FindForm()
                If f IsNot Nothing Then f.SelectNextControl(Me, Not e.Shift, True, True, True)
                e.Handled = True
                e.SuppressKeyPress = True
            End If
        End Sub

        Protected Overrides Sub OnKeyPress(e As KeyPressEventArgs)
            MyBase.OnKeyPress(e)
            If Properties.Mask.MaskType = MaskType.Numeric AndAlso Not (Char.IsControl(e.KeyChar) OrElse Char.IsDigit(e.KeyChar) OrElse ".,-".IndexOf(e.KeyChar) >= 0) Then e.Handled = True
        End Sub
    End Class

    ' Holds a DateTime; Text is dd/MM/yyyy (what CDate reads back under a day-first culture).
    Public Class DateEdit
        Inherits TextEdit
        Public Shadows ReadOnly Property Properties As RepositoryItemDateEdit
            Get
                Return DirectCast(MyBase.Properties, RepositoryItemDateEdit)
            End Get
        End Property
        Friend Overrides Function CreateProperties() As RepositoryItemTextEdit
            Return New RepositoryItemDateEdit
        End Function
        Friend Overrides Function FormatValue(v As Object) As String
            Return If(TypeOf v Is Date, CDate(v).ToString("dd/MM/yyyy", CultureInfo.InvariantCulture), MyBase.FormatValue(v))
        End Function
        Friend Overrides Function ParseText(t As String) As Object
            Dim d As Date
            If t.Trim() = "" Then Return Nothing
            If Date.TryParseExact(t.Trim(), {"dd/MM/yyyy", "d/M/yyyy"}, CultureInfo.InvariantCulture, DateTimeStyles.None, d) OrElse Date.TryParse(t, d) Then Return d
            Return EditValue
        End Function
    End Class

    ' Holds a DateTime or a TimeSpan; Text is the short time.
    Public Class TimeEdit
        Inherits TextEdit
        Public Shadows ReadOnly Property Properties As RepositoryItemTimeEdit
            Get
                Return DirectCast(MyBase.Properties, RepositoryItemTimeEdit)
            End Get
        End Property
        Friend Overrides Function CreateProperties() As RepositoryItemTextEdit
            Return New RepositoryItemTimeEdit
        End Function
        Friend Overrides Function FormatValue(v As Object) As String
            If TypeOf v Is TimeSpan Then v = Date.Today.Add(CType(v, TimeSpan))
            Return If(TypeOf v Is Date, CDate(v).ToString("t"), MyBase.FormatValue(v))
        End Function
        Friend Overrides Function ParseText(t As String) As Object
            Dim d As Date
            If t.Trim() = "" Then Return Nothing
            If Not Date.TryParse(t, d) Then Return EditValue
            If TypeOf EditValue Is TimeSpan Then Return d.TimeOfDay
            If TypeOf EditValue Is Date Then Return CDate(EditValue).Date.Add(d.TimeOfDay)
            Return d
        End Function
    End Class

    Public Class SpinEdit
        Inherits TextEdit
        Public Shadows ReadOnly Property Properties As RepositoryItemSpinEdit
            Get
                Return DirectCast(MyBase.Properties, RepositoryItemSpinEdit)
            End Get
        End Property
        Friend Overrides Function CreateProperties() As RepositoryItemTextEdit
            Return New RepositoryItemSpinEdit
        End Function
        Friend Overrides Function ParseText(t As String) As Object
            Dim d As Decimal
            If Decimal.TryParse(t, d) Then Return d
            Return If(t.Trim() = "", Nothing, EditValue)
        End Function
    End Class

    ' One RadioButton per item; EditValue is the chosen item's Value, Text its Description.
    Public Class RadioGroup
        Inherits Panel
        Private _value As Object, _index As Integer = -1, _sync As Boolean
        Public Event SelectedIndexChanged As EventHandler
        Public Event EditValueChanged As EventHandler
        Public ReadOnly Property Properties As New RepositoryItemRadioGroup

        Public Sub New()
            AddHandler Properties.Changed, AddressOf BuildButtons
        End Sub

        Private Sub BuildButtons(sender As Object, e As EventArgs)
            Properties.Appearance.ApplyTo(Me)
            Controls.Clear()
            For Each it In Properties.Items
                Dim rb As New RadioButton With {.Text = it.Description, .Tag = it}
                AddHandler rb.CheckedChanged, AddressOf ButtonChanged
                Controls.Add(rb)
            Next
            _index = Find(_value, False)
            CheckButtons()
            PerformLayout()
        End Sub

        Protected Overrides Sub OnLayout(e As LayoutEventArgs)
            MyBase.OnLayout(e)
            Dim n = Controls.Count, sz = ClientSize
            If n = 0 Then Return
            Dim vertical = sz.Height >= n * 22
            For i = 0 To n - 1
                If vertical Then
                    Controls(i).SetBounds(0, i * sz.Height \ n, sz.Width, sz.Height \ n)
                Else
                    Dim w = sz.Width \ n
                    Controls(i).SetBounds(If(RightToLeft = System.Windows.Forms.RightToLeft.Yes, sz.Width - (i + 1) * w, i * w), 0, w, sz.Height)
                End If
            Next
        End Sub

        Private Sub ButtonChanged(sender As Object, e As EventArgs)
            Dim rb = DirectCast(sender, RadioButton)
            If rb.Checked AndAlso Not _sync Then SetIndex(Controls.IndexOf(rb), DirectCast(rb.Tag, RadioGroupItem).Value)
        End Sub

        Private Sub CheckButtons()
            _sync = True
            For j = 0 To Controls.Count - 1
                DirectCast(Controls(j), RadioButton).Checked = (j = _index)
            Next
            _sync = False
        End Sub

        Private Sub SetIndex(i As Integer, value As Object)
            Dim indexChanged = i <> _index, valueChanged = Not Equals(value, _value)
            _index = i
            _value = value
            CheckButtons()
            If valueChanged Then RaiseEvent EditValueChanged(Me, EventArgs.Empty)
            If indexChanged Then RaiseEvent SelectedIndexChanged(Me, EventArgs.Empty)
        End Sub

        Private Function Find(v As Object, byText As Boolean) As Integer
            For i = 0 To Properties.Items.Count - 1
                Dim o = If(byText, Properties.Items(i).Description, Properties.Items(i).Value)
                If v IsNot Nothing AndAlso o IsNot Nothing AndAlso String.Equals(o.ToString().Trim(), v.ToString().Trim()) Then Return i
            Next
            Return -1
        End Function

        Public Property EditValue As Object
            Get
                Return _value
            End Get
            Set(value As Object)
                SetIndex(Find(value, False), value)
            End Set
        End Property

        Public Overrides Property Text As String
            Get
                Return If(_index >= 0, Properties.Items(_index).Description, "")
            End Get
            Set(value As String)
                Dim i = Find(value, True)
                If i >= 0 Then SetIndex(i, Properties.Items(i).Value)
            End Set
        End Property
    End Class

    Public Class ToggleSwitch
        Inherits CheckBox
        Public Event Toggled As EventHandler
        Public Event EditValueChanged As EventHandler
        Public ReadOnly Property Properties As New RepositoryItemToggleSwitch

        Public Sub New()
            AddHandler Properties.Changed, Sub()
                                               Properties.Appearance.ApplyTo(Me)
                                               Text = If(Checked, Properties.OnText, Properties.OffText)
                                           End Sub
        End Sub

        Public Property IsOn As Boolean
            Get
                Return Checked
            End Get
            Set(value As Boolean)
                Checked = value
            End Set
        End Property

        Public Property EditValue As Object
            Get
                Return If(Checked, True, Properties.ValueOff)
            End Get
            Set(value As Object)
                Checked = Not (value Is Nothing OrElse IsDBNull(value) OrElse Equals(value, Properties.ValueOff)) AndAlso Convert.ToBoolean(value)
            End Set
        End Property

        Protected Overrides Sub OnCheckedChanged(e As EventArgs)
            MyBase.OnCheckedChanged(e)
            Text = If(Checked, Properties.OnText, Properties.OffText)
            RaiseEvent Toggled(Me, EventArgs.Empty)
            RaiseEvent EditValueChanged(Me, EventArgs.Empty)
        End Sub
    End Class

    Public Class SimpleButton
        Inherits Button
        Private _loc As ImageLocation
        Public Property ImageLocation As ImageLocation
            Get
                Return _loc
            End Get
            Set(value As ImageLocation)
                _loc = value
                ImageAlign = CType([Enum].Parse(GetType(ContentAlignment), value.ToString()), ContentAlignment)
            End Set
        End Property
    End Class

    ' A toggle button: a click flips Checked; every change raises CheckedChanged.
    Public Class CheckButton
        Inherits SimpleButton
        Private _checked As Boolean
        Public Event CheckedChanged As EventHandler
        Public Property Checked As Boolean
            Get
                Return _checked
            End Get
            Set(value As Boolean)
                If value = _checked Then Return
                _checked = value
                RaiseEvent CheckedChanged(Me, EventArgs.Empty)
            End Set
        End Property
        Protected Overrides Sub OnClick(e As EventArgs)
            Checked = Not Checked
            MyBase.OnClick(e)
        End Sub
    End Class

    Public Class LabelControl
        Inherits Label
        Public ReadOnly Property Appearance As New AppearanceObject
        Private _mode As LabelAutoSizeMode
        Public Property AutoSizeMode As LabelAutoSizeMode
            Get
                Return _mode
            End Get
            Set(value As LabelAutoSizeMode)
                _mode = value
                AutoSize = True
            End Set
        End Property
        Protected Overrides Sub OnCreateControl()
            MyBase.OnCreateControl()
            Appearance.ApplyTo(Me)
        End Sub
    End Class
End Namespace
