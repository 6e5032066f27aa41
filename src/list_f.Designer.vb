<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class list_f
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
        Me.PanelD = New System.Windows.Forms.FlowLayoutPanel()
        Me.reng = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.date_from = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.date_to = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.s1 = New System.Windows.Forms.TextBox()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Button10 = New System.Windows.Forms.Button()
        Me.dg = New System.Windows.Forms.DataGridView()
        Me.g1 = New System.Windows.Forms.Label()
        Me.Panel1.SuspendLayout()
        Me.PanelD.SuspendLayout()
        CType(Me.dg, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.AutoSize = True
        Me.Panel1.Controls.Add(Me.PanelD)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.s1)
        Me.Panel1.Controls.Add(Me.Button9)
        Me.Panel1.Controls.Add(Me.Button1)
        Me.Panel1.Controls.Add(Me.Button6)
        Me.Panel1.Controls.Add(Me.Button10)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Name = "Panel1"
        '
        'PanelD
        '
        Me.PanelD.AutoSize = True
        Me.PanelD.Controls.Add(Me.reng)
        Me.PanelD.Controls.Add(Me.Label1)
        Me.PanelD.Controls.Add(Me.date_from)
        Me.PanelD.Controls.Add(Me.Label2)
        Me.PanelD.Controls.Add(Me.date_to)
        Me.PanelD.Name = "PanelD"
        '
        'reng
        '
        Me.reng.Items.AddRange(New Object() {"اليوم", "الشهر الحالي", "العام الحالي"})
        Me.reng.Name = "reng"
        Me.reng.Size = New System.Drawing.Size(110, 21)
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Name = "Label1"
        Me.Label1.Text = "من تاريخ"
        '
        'date_from
        '
        Me.date_from.Name = "date_from"
        Me.date_from.Size = New System.Drawing.Size(90, 20)
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Name = "Label2"
        Me.Label2.Text = "إلى تاريخ"
        '
        'date_to
        '
        Me.date_to.Name = "date_to"
        Me.date_to.Size = New System.Drawing.Size(90, 20)
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Name = "Label3"
        Me.Label3.Text = "بحث"
        '
        's1
        '
        Me.s1.Name = "s1"
        Me.s1.Size = New System.Drawing.Size(120, 20)
        '
        'Button9
        '
        Me.Button9.Name = "Button9"
        Me.Button9.Text = "عرض"
        '
        'Button1
        '
        Me.Button1.Name = "Button1"
        Me.Button1.Text = "حفظ"
        Me.Button1.Visible = False
        '
        'Button6
        '
        Me.Button6.Name = "Button6"
        Me.Button6.Text = "طباعة"
        Me.Button6.Visible = False
        '
        'Button10
        '
        Me.Button10.Name = "Button10"
        Me.Button10.Text = "إغلاق"
        '
        'dg
        '
        Me.dg.AllowUserToAddRows = False
        Me.dg.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dg.Name = "dg"
        '
        'g1
        '
        Me.g1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.g1.Name = "g1"
        Me.g1.Size = New System.Drawing.Size(700, 20)
        '
        'list_f
        '
        Me.ClientSize = New System.Drawing.Size(760, 450)
        Me.Controls.Add(Me.dg)
        Me.Controls.Add(Me.g1)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "list_f"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.RightToLeftLayout = True
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.PanelD.ResumeLayout(False)
        Me.PanelD.PerformLayout()
        CType(Me.dg, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents PanelD As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents reng As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents date_from As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents date_to As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents s1 As System.Windows.Forms.TextBox
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Button10 As System.Windows.Forms.Button
    Friend WithEvents dg As System.Windows.Forms.DataGridView
    Friend WithEvents g1 As System.Windows.Forms.Label
End Class
