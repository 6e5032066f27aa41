<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class acount_in
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.s1 = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.s2 = New System.Windows.Forms.ComboBox()
        Me.ListView1 = New System.Windows.Forms.ListView()
        Me.oto0 = New System.Windows.Forms.ColumnHeader()
        Me.ac_kind = New System.Windows.Forms.ColumnHeader()
        Me.ac_code = New System.Windows.Forms.ColumnHeader()
        Me.ac_name = New System.Windows.Forms.ColumnHeader()
        Me.tax = New System.Windows.Forms.ColumnHeader()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.frms = New System.Windows.Forms.TextBox()
        Me.ac_kind00 = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(520, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(60, 20)
        Me.Label1.Text = "بحث"
        '
        's1
        '
        Me.s1.Location = New System.Drawing.Point(250, 12)
        Me.s1.Name = "s1"
        Me.s1.Size = New System.Drawing.Size(265, 24)
        Me.s1.TabIndex = 0
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(160, 15)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(85, 20)
        Me.Label2.Text = "نوع الحساب"
        '
        's2
        '
        Me.s2.Location = New System.Drawing.Point(12, 12)
        Me.s2.Name = "s2"
        Me.s2.Size = New System.Drawing.Size(145, 24)
        Me.s2.TabIndex = 1
        '
        'ListView1
        '
        Me.ListView1.Location = New System.Drawing.Point(12, 44)
        Me.ListView1.Name = "ListView1"
        Me.ListView1.Size = New System.Drawing.Size(570, 330)
        Me.ListView1.TabIndex = 2
        Me.ListView1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.oto0, Me.ac_kind, Me.ac_code, Me.ac_name, Me.tax})
        Me.ListView1.FullRowSelect = True
        Me.ListView1.GridLines = True
        Me.ListView1.HideSelection = False
        Me.ListView1.MultiSelect = False
        Me.ListView1.RightToLeftLayout = True
        Me.ListView1.View = System.Windows.Forms.View.Details
        '
        'oto0
        '
        Me.oto0.Text = ""
        Me.oto0.Width = 0
        '
        'ac_kind
        '
        Me.ac_kind.Text = "النوع"
        Me.ac_kind.Width = 110
        '
        'ac_code
        '
        Me.ac_code.Text = "الكود"
        Me.ac_code.Width = 110
        '
        'ac_name
        '
        Me.ac_name.Text = "اسم الحساب"
        Me.ac_name.Width = 320
        '
        'tax
        '
        Me.tax.Text = ""
        Me.tax.Width = 0
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(432, 382)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(150, 32)
        Me.Button1.TabIndex = 3
        Me.Button1.Text = "اختيار"
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(12, 382)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(150, 32)
        Me.Button5.TabIndex = 4
        Me.Button5.Text = "إغلاق"
        Me.Button5.DialogResult = System.Windows.Forms.DialogResult.Cancel
        '
        'frms
        '
        Me.frms.Location = New System.Drawing.Point(200, 385)
        Me.frms.Name = "frms"
        Me.frms.Size = New System.Drawing.Size(40, 24)
        Me.frms.TabIndex = 5
        Me.frms.Visible = False
        '
        'ac_kind00
        '
        Me.ac_kind00.Location = New System.Drawing.Point(250, 385)
        Me.ac_kind00.Name = "ac_kind00"
        Me.ac_kind00.Size = New System.Drawing.Size(40, 24)
        Me.ac_kind00.TabIndex = 6
        Me.ac_kind00.Visible = False
        '
        'acount_in
        '
        Me.CancelButton = Me.Button5
        Me.ClientSize = New System.Drawing.Size(594, 424)
        Me.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "الحسابات"
        Me.Controls.Add(Me.ac_kind00)
        Me.Controls.Add(Me.frms)
        Me.Controls.Add(Me.Button5)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.ListView1)
        Me.Controls.Add(Me.s2)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.s1)
        Me.Controls.Add(Me.Label1)
        Me.Name = "acount_in"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents s1 As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents s2 As System.Windows.Forms.ComboBox
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents oto0 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ac_kind As System.Windows.Forms.ColumnHeader
    Friend WithEvents ac_code As System.Windows.Forms.ColumnHeader
    Friend WithEvents ac_name As System.Windows.Forms.ColumnHeader
    Friend WithEvents tax As System.Windows.Forms.ColumnHeader
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents frms As System.Windows.Forms.TextBox
    Friend WithEvents ac_kind00 As System.Windows.Forms.TextBox
End Class
