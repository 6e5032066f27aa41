<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class tch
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
        Me.Tex = New System.Windows.Forms.TextBox()
        Me.pad = New System.Windows.Forms.FlowLayoutPanel()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Tex
        '
        Me.Tex.Location = New System.Drawing.Point(12, 12)
        Me.Tex.Name = "Tex"
        Me.Tex.Size = New System.Drawing.Size(256, 36)
        Me.Tex.TabIndex = 0
        Me.Tex.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Tex.Font = New System.Drawing.Font("Tahoma", 16.0!)
        '
        'pad
        '
        Me.pad.Location = New System.Drawing.Point(12, 56)
        Me.pad.Name = "pad"
        Me.pad.Size = New System.Drawing.Size(256, 216)
        Me.pad.TabIndex = 1
        Me.pad.RightToLeft = System.Windows.Forms.RightToLeft.No
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(140, 280)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(128, 40)
        Me.Button1.TabIndex = 2
        Me.Button1.Text = "موافق"
        Me.Button1.DialogResult = System.Windows.Forms.DialogResult.OK
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(12, 280)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(124, 40)
        Me.Button2.TabIndex = 3
        Me.Button2.Text = "إلغاء"
        Me.Button2.DialogResult = System.Windows.Forms.DialogResult.Cancel
        '
        'tch
        '
        Me.AcceptButton = Me.Button1
        Me.CancelButton = Me.Button2
        Me.ClientSize = New System.Drawing.Size(280, 332)
        Me.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.KeyPreview = True
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "الكمية"
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.pad)
        Me.Controls.Add(Me.Tex)
        Me.Name = "tch"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Tex As System.Windows.Forms.TextBox
    Friend WithEvents pad As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
End Class
