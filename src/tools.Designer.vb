<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class tools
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
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.AddRange(New System.Windows.Forms.Control() {Me.Button1, Me.Button2, Me.Button3})
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Name = "Panel1"
        '
        'Button1
        '
        Me.Button1.AutoSize = True
        Me.Button1.Text = "أخذ نسخة احتياطية"
        Me.Button1.Name = "Button1"
        '
        'Button2
        '
        Me.Button2.AutoSize = True
        Me.Button2.Text = "استرجاع نسخة احتياطية"
        Me.Button2.Name = "Button2"
        '
        'Button3
        '
        Me.Button3.AutoSize = True
        Me.Button3.Text = "المخزن الافتراضي والصندوق الافتراضي"
        Me.Button3.Name = "Button3"
        '
        'tools
        '
        Me.Controls.Add(Me.Panel1)
        Me.ClientSize = New System.Drawing.Size(500, 120)
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.RightToLeftLayout = True
        Me.Text = "أدوات إدارية"
        Me.Name = "tools"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
End Class
