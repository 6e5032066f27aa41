<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class kinds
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.k_code = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.k_name = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.k_kind1 = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.k_kind2 = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.k_kind3 = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.k_kind4 = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.kham01 = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.k_tax_valu = New System.Windows.Forms.TextBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button10 = New System.Windows.Forms.Button()
        Me.dg1 = New System.Windows.Forms.DataGridView()
        Me.dg = New System.Windows.Forms.DataGridView()
        CType(Me.dg1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dg, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.AddRange(New System.Windows.Forms.Control() {Me.hala2, Me.hala, Me.Label1, Me.k_code, Me.Label2, Me.k_name, Me.Label3, Me.k_kind1, Me.Label4, Me.k_kind2, Me.Label5, Me.k_kind3, Me.Label6, Me.k_kind4, Me.Label7, Me.kham01, Me.Label8, Me.k_tax_valu, Me.Button1, Me.Button2, Me.Button3, Me.Button10})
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
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Text = "كود الصنف"
        Me.Label1.Name = "Label1"
        '
        'k_code
        '
        Me.k_code.Size = New System.Drawing.Size(80, 20)
        Me.k_code.Name = "k_code"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Text = "اسم الصنف"
        Me.Label2.Name = "Label2"
        '
        'k_name
        '
        Me.k_name.Size = New System.Drawing.Size(250, 20)
        Me.k_name.Name = "k_name"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Text = "تصنيف 1"
        Me.Label3.Name = "Label3"
        '
        'k_kind1
        '
        Me.k_kind1.Size = New System.Drawing.Size(110, 20)
        Me.k_kind1.Name = "k_kind1"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Text = "تصنيف 2"
        Me.Label4.Name = "Label4"
        '
        'k_kind2
        '
        Me.k_kind2.Size = New System.Drawing.Size(110, 20)
        Me.k_kind2.Name = "k_kind2"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Text = "تصنيف 3"
        Me.Label5.Name = "Label5"
        '
        'k_kind3
        '
        Me.k_kind3.Size = New System.Drawing.Size(110, 20)
        Me.k_kind3.Name = "k_kind3"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Text = "تصنيف 4"
        Me.Label6.Name = "Label6"
        '
        'k_kind4
        '
        Me.k_kind4.Size = New System.Drawing.Size(110, 20)
        Me.k_kind4.Name = "k_kind4"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Text = "نوع الصنف"
        Me.Label7.Name = "Label7"
        '
        'kham01
        '
        Me.kham01.Size = New System.Drawing.Size(110, 20)
        Me.kham01.Name = "kham01"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Text = "نسبة الضريبة"
        Me.Label8.Name = "Label8"
        '
        'k_tax_valu
        '
        Me.k_tax_valu.Size = New System.Drawing.Size(60, 20)
        Me.k_tax_valu.Name = "k_tax_valu"
        '
        'Button1
        '
        Me.Button1.AutoSize = True
        Me.Button1.Text = "إضافة وحدة"
        Me.Button1.Name = "Button1"
        '
        'Button2
        '
        Me.Button2.AutoSize = True
        Me.Button2.Text = "تعديل وحدة"
        Me.Button2.Name = "Button2"
        '
        'Button3
        '
        Me.Button3.AutoSize = True
        Me.Button3.Text = "حفظ"
        Me.Button3.Name = "Button3"
        '
        'Button10
        '
        Me.Button10.AutoSize = True
        Me.Button10.Text = "إغلاق"
        Me.Button10.Name = "Button10"
        '
        'dg1
        '
        Me.dg1.AllowUserToAddRows = False
        Me.dg1.AutoGenerateColumns = False
        Me.dg1.Dock = System.Windows.Forms.DockStyle.Top
        Me.dg1.Size = New System.Drawing.Size(900, 170)
        Me.dg1.ReadOnly = True
        Me.dg1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dg1.Name = "dg1"
        '
        'dg
        '
        Me.dg.AllowUserToAddRows = False
        Me.dg.AutoGenerateColumns = False
        Me.dg.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dg.Name = "dg"
        '
        'kinds
        '
        Me.Controls.Add(Me.dg)
        Me.Controls.Add(Me.dg1)
        Me.Controls.Add(Me.Panel1)
        Me.ClientSize = New System.Drawing.Size(900, 500)
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.RightToLeftLayout = True
        Me.Text = "بطاقة صنف"
        Me.Name = "kinds"
        CType(Me.dg1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dg, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents hala2 As System.Windows.Forms.Label
    Friend WithEvents hala As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents k_code As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents k_name As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents k_kind1 As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents k_kind2 As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents k_kind3 As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents k_kind4 As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents kham01 As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents k_tax_valu As System.Windows.Forms.TextBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button10 As System.Windows.Forms.Button
    Friend WithEvents dg1 As System.Windows.Forms.DataGridView
    Friend WithEvents dg As System.Windows.Forms.DataGridView
End Class
