<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class kind_prop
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
        Me.Lbl1 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.serials = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.shohna = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.wasf = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.cost = New System.Windows.Forms.TextBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.frm = New System.Windows.Forms.TextBox()
        Me.f = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        '
        'Lbl1
        '
        Me.Lbl1.Location = New System.Drawing.Point(12, 10)
        Me.Lbl1.Name = "Lbl1"
        Me.Lbl1.Size = New System.Drawing.Size(420, 24)
        Me.Lbl1.Text = ""
        Me.Lbl1.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Bold)
        Me.Lbl1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(312, 47)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(120, 20)
        Me.Label1.Text = "الأرقام التسلسلية"
        '
        'serials
        '
        Me.serials.Location = New System.Drawing.Point(12, 44)
        Me.serials.Name = "serials"
        Me.serials.Size = New System.Drawing.Size(295, 60)
        Me.serials.TabIndex = 0
        Me.serials.Multiline = True
        Me.serials.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(312, 115)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(120, 20)
        Me.Label2.Text = "الشحنة"
        '
        'shohna
        '
        Me.shohna.Location = New System.Drawing.Point(12, 112)
        Me.shohna.Name = "shohna"
        Me.shohna.Size = New System.Drawing.Size(295, 24)
        Me.shohna.TabIndex = 1
        Me.shohna.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(312, 147)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(120, 20)
        Me.Label3.Text = "الوصف"
        '
        'wasf
        '
        Me.wasf.Location = New System.Drawing.Point(12, 144)
        Me.wasf.Name = "wasf"
        Me.wasf.Size = New System.Drawing.Size(295, 60)
        Me.wasf.TabIndex = 2
        Me.wasf.Multiline = True
        Me.wasf.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(312, 215)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(120, 20)
        Me.Label4.Text = "تكلفة الوحدة"
        '
        'cost
        '
        Me.cost.Location = New System.Drawing.Point(12, 212)
        Me.cost.Name = "cost"
        Me.cost.Size = New System.Drawing.Size(295, 24)
        Me.cost.TabIndex = 3
        Me.cost.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(282, 248)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(150, 32)
        Me.Button1.TabIndex = 4
        Me.Button1.Text = "موافق"
        Me.Button1.DialogResult = System.Windows.Forms.DialogResult.OK
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(12, 248)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(150, 32)
        Me.Button2.TabIndex = 5
        Me.Button2.Text = "إلغاء"
        Me.Button2.DialogResult = System.Windows.Forms.DialogResult.Cancel
        '
        'frm
        '
        Me.frm.Location = New System.Drawing.Point(170, 252)
        Me.frm.Name = "frm"
        Me.frm.Size = New System.Drawing.Size(40, 24)
        Me.frm.TabIndex = 6
        Me.frm.Visible = False
        '
        'f
        '
        Me.f.Location = New System.Drawing.Point(220, 252)
        Me.f.Name = "f"
        Me.f.Size = New System.Drawing.Size(40, 24)
        Me.f.TabIndex = 7
        Me.f.Visible = False
        '
        'kind_prop
        '
        Me.AcceptButton = Me.Button1
        Me.CancelButton = Me.Button2
        Me.ClientSize = New System.Drawing.Size(444, 290)
        Me.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.KeyPreview = True
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "خصائص الصنف"
        Me.Controls.Add(Me.f)
        Me.Controls.Add(Me.frm)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.cost)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.wasf)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.shohna)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.serials)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Lbl1)
        Me.Name = "kind_prop"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Lbl1 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents serials As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents shohna As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents wasf As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents cost As System.Windows.Forms.TextBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents frm As System.Windows.Forms.TextBox
    Friend WithEvents f As System.Windows.Forms.TextBox
End Class
