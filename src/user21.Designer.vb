<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class user21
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
        Me.uu = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.invoice_printer = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.invoice_printer_2 = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.par_printer = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.else_printer = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.inv_s_kind = New System.Windows.Forms.ComboBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.defult_form = New System.Windows.Forms.ComboBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.print_count = New System.Windows.Forms.NumericUpDown()
        Me.flags = New System.Windows.Forms.FlowLayoutPanel()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        CType(Me.print_count, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(500, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(160, 20)
        Me.Label1.Text = "المستخدم"
        '
        'uu
        '
        Me.uu.Location = New System.Drawing.Point(300, 12)
        Me.uu.Name = "uu"
        Me.uu.Size = New System.Drawing.Size(195, 24)
        Me.uu.TabIndex = 0
        Me.uu.ReadOnly = True
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(500, 47)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(160, 20)
        Me.Label2.Text = "طابعة الفواتير"
        '
        'invoice_printer
        '
        Me.invoice_printer.Location = New System.Drawing.Point(300, 44)
        Me.invoice_printer.Name = "invoice_printer"
        Me.invoice_printer.Size = New System.Drawing.Size(195, 24)
        Me.invoice_printer.TabIndex = 1
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(500, 77)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(160, 20)
        Me.Label3.Text = "طابعة الفواتير 2"
        '
        'invoice_printer_2
        '
        Me.invoice_printer_2.Location = New System.Drawing.Point(300, 74)
        Me.invoice_printer_2.Name = "invoice_printer_2"
        Me.invoice_printer_2.Size = New System.Drawing.Size(195, 24)
        Me.invoice_printer_2.TabIndex = 2
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(500, 107)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(160, 20)
        Me.Label4.Text = "طابعة الباركود"
        '
        'par_printer
        '
        Me.par_printer.Location = New System.Drawing.Point(300, 104)
        Me.par_printer.Name = "par_printer"
        Me.par_printer.Size = New System.Drawing.Size(195, 24)
        Me.par_printer.TabIndex = 3
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(500, 137)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(160, 20)
        Me.Label5.Text = "طابعة التقارير"
        '
        'else_printer
        '
        Me.else_printer.Location = New System.Drawing.Point(300, 134)
        Me.else_printer.Name = "else_printer"
        Me.else_printer.Size = New System.Drawing.Size(195, 24)
        Me.else_printer.TabIndex = 4
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(500, 167)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(160, 20)
        Me.Label6.Text = "شكل الفاتورة"
        '
        'inv_s_kind
        '
        Me.inv_s_kind.Location = New System.Drawing.Point(300, 164)
        Me.inv_s_kind.Name = "inv_s_kind"
        Me.inv_s_kind.Size = New System.Drawing.Size(195, 24)
        Me.inv_s_kind.TabIndex = 5
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(500, 197)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(160, 20)
        Me.Label7.Text = "الشاشة الافتراضية"
        '
        'defult_form
        '
        Me.defult_form.Location = New System.Drawing.Point(300, 194)
        Me.defult_form.Name = "defult_form"
        Me.defult_form.Size = New System.Drawing.Size(195, 24)
        Me.defult_form.TabIndex = 6
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(500, 227)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(160, 20)
        Me.Label8.Text = "عدد النسخ"
        '
        'print_count
        '
        Me.print_count.Location = New System.Drawing.Point(300, 224)
        Me.print_count.Name = "print_count"
        Me.print_count.Size = New System.Drawing.Size(195, 24)
        Me.print_count.TabIndex = 7
        Me.print_count.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.print_count.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'flags
        '
        Me.flags.Location = New System.Drawing.Point(12, 12)
        Me.flags.Name = "flags"
        Me.flags.Size = New System.Drawing.Size(280, 248)
        Me.flags.TabIndex = 8
        Me.flags.AutoScroll = True
        Me.flags.FlowDirection = System.Windows.Forms.FlowDirection.TopDown
        Me.flags.WrapContents = False
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(510, 268)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(150, 32)
        Me.Button1.TabIndex = 9
        Me.Button1.Text = "حفظ"
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(12, 268)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(150, 32)
        Me.Button2.TabIndex = 10
        Me.Button2.Text = "إغلاق"
        Me.Button2.DialogResult = System.Windows.Forms.DialogResult.Cancel
        '
        'user21
        '
        Me.CancelButton = Me.Button2
        Me.ClientSize = New System.Drawing.Size(672, 310)
        Me.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.KeyPreview = True
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "إعدادات فواتير المستخدم"
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.flags)
        Me.Controls.Add(Me.print_count)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.defult_form)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.inv_s_kind)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.else_printer)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.par_printer)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.invoice_printer_2)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.invoice_printer)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.uu)
        Me.Controls.Add(Me.Label1)
        Me.Name = "user21"
        CType(Me.print_count, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents uu As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents invoice_printer As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents invoice_printer_2 As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents par_printer As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents else_printer As System.Windows.Forms.ComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents inv_s_kind As System.Windows.Forms.ComboBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents defult_form As System.Windows.Forms.ComboBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents print_count As System.Windows.Forms.NumericUpDown
    Friend WithEvents flags As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
End Class
