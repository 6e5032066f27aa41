<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class new_kind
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
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.form_m = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(250, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(120, 20)
        Me.Label1.Text = "الاسم / الباركود"
        '
        's1
        '
        Me.s1.Location = New System.Drawing.Point(12, 12)
        Me.s1.Name = "s1"
        Me.s1.Size = New System.Drawing.Size(233, 24)
        Me.s1.TabIndex = 0
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(192, 48)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(178, 40)
        Me.Button1.TabIndex = 1
        Me.Button1.Text = "إضافة صنف سريع"
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(12, 48)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(175, 40)
        Me.Button2.TabIndex = 2
        Me.Button2.Text = "كرت صنف كامل"
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(12, 96)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(358, 32)
        Me.Button3.TabIndex = 3
        Me.Button3.Text = "إغلاق"
        Me.Button3.DialogResult = System.Windows.Forms.DialogResult.Cancel
        '
        'form_m
        '
        Me.form_m.Location = New System.Drawing.Point(12, 100)
        Me.form_m.Name = "form_m"
        Me.form_m.Size = New System.Drawing.Size(30, 24)
        Me.form_m.TabIndex = 4
        Me.form_m.Visible = False
        '
        'new_kind
        '
        Me.CancelButton = Me.Button3
        Me.ClientSize = New System.Drawing.Size(382, 140)
        Me.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.KeyPreview = True
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "صنف جديد"
        Me.Controls.Add(Me.form_m)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.s1)
        Me.Controls.Add(Me.Label1)
        Me.Name = "new_kind"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents s1 As System.Windows.Forms.TextBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents form_m As System.Windows.Forms.TextBox
End Class
