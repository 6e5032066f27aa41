<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class inv_kind_f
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
        Me.ard_kind0 = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.purch_kind0 = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.re_sale_kind0 = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.re_purch_kind0 = New System.Windows.Forms.ComboBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label1, Me.ard_kind0, Me.Label2, Me.purch_kind0, Me.Label3, Me.re_sale_kind0, Me.Label4, Me.re_purch_kind0, Me.Button1})
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.FlowDirection = System.Windows.Forms.FlowDirection.TopDown
        Me.Panel1.Padding = New System.Windows.Forms.Padding(10)
        Me.Panel1.Name = "Panel1"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Text = "عروض الأسعار"
        Me.Label1.Name = "Label1"
        '
        'ard_kind0
        '
        Me.ard_kind0.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ard_kind0.Items.AddRange(New Object() {"ورقة رول", "ورقة كاملة a4"})
        Me.ard_kind0.Size = New System.Drawing.Size(200, 21)
        Me.ard_kind0.Name = "ard_kind0"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Text = "فواتير المشتريات"
        Me.Label2.Name = "Label2"
        '
        'purch_kind0
        '
        Me.purch_kind0.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.purch_kind0.Items.AddRange(New Object() {"ورقة رول", "ورقة كاملة a4"})
        Me.purch_kind0.Size = New System.Drawing.Size(200, 21)
        Me.purch_kind0.Name = "purch_kind0"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Text = "مرتجع المبيعات"
        Me.Label3.Name = "Label3"
        '
        're_sale_kind0
        '
        Me.re_sale_kind0.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.re_sale_kind0.Items.AddRange(New Object() {"ورقة رول", "ورقة كاملة a4"})
        Me.re_sale_kind0.Size = New System.Drawing.Size(200, 21)
        Me.re_sale_kind0.Name = "re_sale_kind0"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Text = "مرتجع المشتريات"
        Me.Label4.Name = "Label4"
        '
        're_purch_kind0
        '
        Me.re_purch_kind0.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.re_purch_kind0.Items.AddRange(New Object() {"ورقة رول", "ورقة كاملة a4"})
        Me.re_purch_kind0.Size = New System.Drawing.Size(200, 21)
        Me.re_purch_kind0.Name = "re_purch_kind0"
        '
        'Button1
        '
        Me.Button1.AutoSize = True
        Me.Button1.Text = "حفظ"
        Me.Button1.Name = "Button1"
        '
        'inv_kind_f
        '
        Me.Controls.Add(Me.Panel1)
        Me.ClientSize = New System.Drawing.Size(260, 300)
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.RightToLeftLayout = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "أشكال نماذج الفواتير والسندات"
        Me.Name = "inv_kind_f"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ard_kind0 As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents purch_kind0 As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents re_sale_kind0 As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents re_purch_kind0 As System.Windows.Forms.ComboBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
End Class
