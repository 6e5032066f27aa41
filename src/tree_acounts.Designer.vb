<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class tree_acounts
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
        Me.hala2 = New System.Windows.Forms.Label()
        Me.hala = New System.Windows.Forms.TextBox()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ac_kind = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.ac_code = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.ac_name = New System.Windows.Forms.TextBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button10 = New System.Windows.Forms.Button()
        Me.TreeView1 = New System.Windows.Forms.TreeView()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.AddRange(New System.Windows.Forms.Control() {Me.hala2, Me.hala, Me.Button6, Me.Label1, Me.ac_kind, Me.Label2, Me.ac_code, Me.Label3, Me.ac_name, Me.Button1, Me.Button10})
        Me.Panel1.AutoSize = True
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Name = "Panel1"
        '
        'hala2
        '
        Me.hala2.AutoSize = True
        Me.hala2.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.hala2.Name = "hala2"
        '
        'hala
        '
        Me.hala.Visible = False
        Me.hala.Name = "hala"
        '
        'Button6
        '
        Me.Button6.AutoSize = True
        Me.Button6.Text = "عرض"
        Me.Button6.Name = "Button6"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Text = "نوع الحساب"
        Me.Label1.Name = "Label1"
        '
        'ac_kind
        '
        Me.ac_kind.Items.AddRange(New Object() {"عميل", "مورد", "مندوب مبيعات", "صندوق"})
        Me.ac_kind.Size = New System.Drawing.Size(120, 21)
        Me.ac_kind.Name = "ac_kind"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Text = "رقم الحساب"
        Me.Label2.Name = "Label2"
        '
        'ac_code
        '
        Me.ac_code.Size = New System.Drawing.Size(80, 20)
        Me.ac_code.Name = "ac_code"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Text = "اسم الحساب"
        Me.Label3.Name = "Label3"
        '
        'ac_name
        '
        Me.ac_name.Size = New System.Drawing.Size(200, 20)
        Me.ac_name.Name = "ac_name"
        '
        'Button1
        '
        Me.Button1.AutoSize = True
        Me.Button1.Text = "حفظ"
        Me.Button1.Name = "Button1"
        '
        'Button10
        '
        Me.Button10.AutoSize = True
        Me.Button10.Text = "إغلاق"
        Me.Button10.Name = "Button10"
        '
        'TreeView1
        '
        Me.TreeView1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TreeView1.Name = "TreeView1"
        '
        'tree_acounts
        '
        Me.Controls.Add(Me.TreeView1)
        Me.Controls.Add(Me.Panel1)
        Me.ClientSize = New System.Drawing.Size(800, 450)
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.RightToLeftLayout = True
        Me.Text = "شجرة الحسابات"
        Me.Name = "tree_acounts"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents hala2 As System.Windows.Forms.Label
    Friend WithEvents hala As System.Windows.Forms.TextBox
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ac_kind As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ac_code As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents ac_name As System.Windows.Forms.TextBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button10 As System.Windows.Forms.Button
    Friend WithEvents TreeView1 As System.Windows.Forms.TreeView
End Class
