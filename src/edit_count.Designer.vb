<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class edit_count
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
        Me.sf_count = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.n_count = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.sf_sale = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.n_price = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.k_khasm0 = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.k_khasm0_c = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.sf_b_total = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.sf_a_total = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.k_tax_valu = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.sf_tax = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.sf_total = New System.Windows.Forms.TextBox()
        Me.k_tax = New System.Windows.Forms.CheckBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.cost = New System.Windows.Forms.TextBox()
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
        Me.Label1.Location = New System.Drawing.Point(282, 47)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(150, 20)
        Me.Label1.Text = "الكمية الحالية"
        '
        'sf_count
        '
        Me.sf_count.Location = New System.Drawing.Point(112, 44)
        Me.sf_count.Name = "sf_count"
        Me.sf_count.Size = New System.Drawing.Size(165, 24)
        Me.sf_count.TabIndex = 0
        Me.sf_count.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.sf_count.ReadOnly = True
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(282, 77)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(150, 20)
        Me.Label2.Text = "الكمية الجديدة"
        '
        'n_count
        '
        Me.n_count.Location = New System.Drawing.Point(112, 74)
        Me.n_count.Name = "n_count"
        Me.n_count.Size = New System.Drawing.Size(165, 24)
        Me.n_count.TabIndex = 1
        Me.n_count.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(282, 107)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(150, 20)
        Me.Label3.Text = "السعر الحالي"
        '
        'sf_sale
        '
        Me.sf_sale.Location = New System.Drawing.Point(112, 104)
        Me.sf_sale.Name = "sf_sale"
        Me.sf_sale.Size = New System.Drawing.Size(165, 24)
        Me.sf_sale.TabIndex = 2
        Me.sf_sale.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.sf_sale.ReadOnly = True
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(282, 137)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(150, 20)
        Me.Label4.Text = "السعر الجديد"
        '
        'n_price
        '
        Me.n_price.Location = New System.Drawing.Point(112, 134)
        Me.n_price.Name = "n_price"
        Me.n_price.Size = New System.Drawing.Size(165, 24)
        Me.n_price.TabIndex = 3
        Me.n_price.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(282, 167)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(150, 20)
        Me.Label5.Text = "الخصم %"
        '
        'k_khasm0
        '
        Me.k_khasm0.Location = New System.Drawing.Point(112, 164)
        Me.k_khasm0.Name = "k_khasm0"
        Me.k_khasm0.Size = New System.Drawing.Size(165, 24)
        Me.k_khasm0.TabIndex = 4
        Me.k_khasm0.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(282, 197)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(150, 20)
        Me.Label6.Text = "قيمة الخصم"
        '
        'k_khasm0_c
        '
        Me.k_khasm0_c.Location = New System.Drawing.Point(112, 194)
        Me.k_khasm0_c.Name = "k_khasm0_c"
        Me.k_khasm0_c.Size = New System.Drawing.Size(165, 24)
        Me.k_khasm0_c.TabIndex = 5
        Me.k_khasm0_c.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.k_khasm0_c.ReadOnly = True
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(282, 227)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(150, 20)
        Me.Label7.Text = "الإجمالي قبل الخصم"
        '
        'sf_b_total
        '
        Me.sf_b_total.Location = New System.Drawing.Point(112, 224)
        Me.sf_b_total.Name = "sf_b_total"
        Me.sf_b_total.Size = New System.Drawing.Size(165, 24)
        Me.sf_b_total.TabIndex = 6
        Me.sf_b_total.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.sf_b_total.ReadOnly = True
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(282, 257)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(150, 20)
        Me.Label8.Text = "الإجمالي بعد الخصم"
        '
        'sf_a_total
        '
        Me.sf_a_total.Location = New System.Drawing.Point(112, 254)
        Me.sf_a_total.Name = "sf_a_total"
        Me.sf_a_total.Size = New System.Drawing.Size(165, 24)
        Me.sf_a_total.TabIndex = 7
        Me.sf_a_total.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.sf_a_total.ReadOnly = True
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(282, 287)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(150, 20)
        Me.Label9.Text = "نسبة الضريبة"
        '
        'k_tax_valu
        '
        Me.k_tax_valu.Location = New System.Drawing.Point(112, 284)
        Me.k_tax_valu.Name = "k_tax_valu"
        Me.k_tax_valu.Size = New System.Drawing.Size(165, 24)
        Me.k_tax_valu.TabIndex = 8
        Me.k_tax_valu.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.k_tax_valu.ReadOnly = True
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(282, 317)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(150, 20)
        Me.Label10.Text = "الضريبة"
        '
        'sf_tax
        '
        Me.sf_tax.Location = New System.Drawing.Point(112, 314)
        Me.sf_tax.Name = "sf_tax"
        Me.sf_tax.Size = New System.Drawing.Size(165, 24)
        Me.sf_tax.TabIndex = 9
        Me.sf_tax.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.sf_tax.ReadOnly = True
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(282, 347)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(150, 20)
        Me.Label11.Text = "الإجمالي"
        '
        'sf_total
        '
        Me.sf_total.Location = New System.Drawing.Point(112, 344)
        Me.sf_total.Name = "sf_total"
        Me.sf_total.Size = New System.Drawing.Size(165, 24)
        Me.sf_total.TabIndex = 10
        Me.sf_total.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.sf_total.ReadOnly = True
        '
        'k_tax
        '
        Me.k_tax.Location = New System.Drawing.Point(12, 284)
        Me.k_tax.Name = "k_tax"
        Me.k_tax.Size = New System.Drawing.Size(95, 24)
        Me.k_tax.TabIndex = 11
        Me.k_tax.Text = "خاضع للضريبة"
        Me.k_tax.Enabled = False
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(282, 380)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(150, 32)
        Me.Button1.TabIndex = 12
        Me.Button1.Text = "موافق"
        Me.Button1.DialogResult = System.Windows.Forms.DialogResult.OK
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(12, 380)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(150, 32)
        Me.Button2.TabIndex = 13
        Me.Button2.Text = "إلغاء"
        Me.Button2.DialogResult = System.Windows.Forms.DialogResult.Cancel
        '
        'cost
        '
        Me.cost.Location = New System.Drawing.Point(170, 384)
        Me.cost.Name = "cost"
        Me.cost.Size = New System.Drawing.Size(40, 24)
        Me.cost.TabIndex = 14
        Me.cost.Visible = False
        '
        'f
        '
        Me.f.Location = New System.Drawing.Point(220, 384)
        Me.f.Name = "f"
        Me.f.Size = New System.Drawing.Size(40, 24)
        Me.f.TabIndex = 15
        Me.f.Visible = False
        '
        'edit_count
        '
        Me.AcceptButton = Me.Button1
        Me.CancelButton = Me.Button2
        Me.ClientSize = New System.Drawing.Size(444, 422)
        Me.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.KeyPreview = True
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "تعديل الصنف"
        Me.Controls.Add(Me.f)
        Me.Controls.Add(Me.cost)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.k_tax)
        Me.Controls.Add(Me.sf_total)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.sf_tax)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.k_tax_valu)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.sf_a_total)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.sf_b_total)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.k_khasm0_c)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.k_khasm0)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.n_price)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.sf_sale)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.n_count)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.sf_count)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Lbl1)
        Me.Name = "edit_count"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Lbl1 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents sf_count As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents n_count As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents sf_sale As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents n_price As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents k_khasm0 As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents k_khasm0_c As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents sf_b_total As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents sf_a_total As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents k_tax_valu As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents sf_tax As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents sf_total As System.Windows.Forms.TextBox
    Friend WithEvents k_tax As System.Windows.Forms.CheckBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents cost As System.Windows.Forms.TextBox
    Friend WithEvents f As System.Windows.Forms.TextBox
End Class
