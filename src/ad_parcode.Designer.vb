<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ad_parcode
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
        Me.new_p = New System.Windows.Forms.TextBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.all_P = New System.Windows.Forms.TextBox()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(282, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(100, 20)
        Me.Label1.Text = "باركود جديد"
        '
        'new_p
        '
        Me.new_p.Location = New System.Drawing.Point(100, 12)
        Me.new_p.Name = "new_p"
        Me.new_p.Size = New System.Drawing.Size(177, 24)
        Me.new_p.TabIndex = 0
        Me.new_p.RightToLeft = System.Windows.Forms.RightToLeft.No
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(12, 11)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(83, 26)
        Me.Button1.TabIndex = 1
        Me.Button1.Text = "إضافة"
        '
        'all_P
        '
        Me.all_P.Location = New System.Drawing.Point(12, 44)
        Me.all_P.Name = "all_P"
        Me.all_P.Size = New System.Drawing.Size(370, 180)
        Me.all_P.TabIndex = 2
        Me.all_P.Multiline = True
        Me.all_P.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.all_P.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(232, 232)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(150, 32)
        Me.Button2.TabIndex = 3
        Me.Button2.Text = "موافق"
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(12, 232)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(150, 32)
        Me.Button3.TabIndex = 4
        Me.Button3.Text = "إغلاق"
        Me.Button3.DialogResult = System.Windows.Forms.DialogResult.Cancel
        '
        'ad_parcode
        '
        Me.CancelButton = Me.Button3
        Me.ClientSize = New System.Drawing.Size(394, 274)
        Me.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.KeyPreview = True
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "باركودات الوحدة"
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.all_P)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.new_p)
        Me.Controls.Add(Me.Label1)
        Me.Name = "ad_parcode"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents new_p As System.Windows.Forms.TextBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents all_P As System.Windows.Forms.TextBox
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
End Class
