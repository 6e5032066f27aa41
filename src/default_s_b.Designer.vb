<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class default_s_b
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
        Me.Panel1 = New System.Windows.Forms.FlowLayoutPanel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.stor_name = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.box_name = New System.Windows.Forms.ComboBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label1, Me.stor_name, Me.Label2, Me.box_name, Me.Button1})
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.FlowDirection = System.Windows.Forms.FlowDirection.TopDown
        Me.Panel1.Padding = New System.Windows.Forms.Padding(10)
        Me.Panel1.Name = "Panel1"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Text = "المخزن الافتراضي"
        Me.Label1.Name = "Label1"
        '
        'stor_name
        '
        Me.stor_name.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.stor_name.Size = New System.Drawing.Size(220, 21)
        Me.stor_name.Name = "stor_name"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Text = "الصندوق الافتراضي"
        Me.Label2.Name = "Label2"
        '
        'box_name
        '
        Me.box_name.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.box_name.Size = New System.Drawing.Size(220, 21)
        Me.box_name.Name = "box_name"
        '
        'Button1
        '
        Me.Button1.AutoSize = True
        Me.Button1.Text = "حفظ"
        Me.Button1.Name = "Button1"
        '
        'default_s_b
        '
        Me.Controls.Add(Me.Panel1)
        Me.ClientSize = New System.Drawing.Size(260, 190)
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.RightToLeftLayout = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "المخزن الافتراضي والصندوق الافتراضي"
        Me.Name = "default_s_b"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents stor_name As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents box_name As System.Windows.Forms.ComboBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
End Class
