<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ad_stor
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
        Me.hala2 = New System.Windows.Forms.Label()
        Me.hala = New System.Windows.Forms.TextBox()
        Me.oto = New System.Windows.Forms.TextBox()
        Me.stor_id = New System.Windows.Forms.TextBox()
        Me.stor_name = New System.Windows.Forms.TextBox()
        Me.AccID = New System.Windows.Forms.TextBox()
        Me.default_box = New System.Windows.Forms.ComboBox()
        Me.default_sale = New System.Windows.Forms.ComboBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'hala2
        '
        Me.hala2.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.hala2.Location = New System.Drawing.Point(12, 9)
        Me.hala2.Name = "hala2"
        Me.hala2.Size = New System.Drawing.Size(100, 24)
        Me.hala2.Text = "جديد"
        '
        'hala
        '
        Me.hala.Location = New System.Drawing.Point(200, 9)
        Me.hala.Name = "hala"
        Me.hala.Size = New System.Drawing.Size(40, 20)
        Me.hala.Text = "new"
        Me.hala.Visible = False
        '
        'oto
        '
        Me.oto.Location = New System.Drawing.Point(250, 9)
        Me.oto.Name = "oto"
        Me.oto.Size = New System.Drawing.Size(40, 20)
        Me.oto.Visible = False
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(250, 47)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(110, 20)
        Me.Label1.Text = "رقم المخزن"
        '
        'stor_id
        '
        Me.stor_id.Location = New System.Drawing.Point(12, 44)
        Me.stor_id.Name = "stor_id"
        Me.stor_id.Size = New System.Drawing.Size(230, 22)
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(250, 81)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(110, 20)
        Me.Label2.Text = "اسم المخزن"
        '
        'stor_name
        '
        Me.stor_name.Location = New System.Drawing.Point(12, 78)
        Me.stor_name.Name = "stor_name"
        Me.stor_name.Size = New System.Drawing.Size(230, 22)
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(250, 115)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(110, 20)
        Me.Label3.Text = "رقم الحساب"
        '
        'AccID
        '
        Me.AccID.Location = New System.Drawing.Point(12, 112)
        Me.AccID.Name = "AccID"
        Me.AccID.Size = New System.Drawing.Size(230, 22)
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(250, 149)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(110, 20)
        Me.Label4.Text = "الصندوق الافتراضي"
        '
        'default_box
        '
        Me.default_box.Location = New System.Drawing.Point(12, 146)
        Me.default_box.Name = "default_box"
        Me.default_box.Size = New System.Drawing.Size(230, 22)
        Me.default_box.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(250, 183)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(110, 20)
        Me.Label5.Text = "سعر البيع الافتراضي"
        '
        'default_sale
        '
        Me.default_sale.Location = New System.Drawing.Point(12, 180)
        Me.default_sale.Name = "default_sale"
        Me.default_sale.Size = New System.Drawing.Size(230, 22)
        Me.default_sale.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(260, 224)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(100, 32)
        Me.Button1.Text = "حفظ"
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(12, 224)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(100, 32)
        Me.Button2.Text = "إغلاق"
        '
        'ad_stor
        '
        Me.ClientSize = New System.Drawing.Size(372, 268)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.default_sale)
        Me.Controls.Add(Me.default_box)
        Me.Controls.Add(Me.AccID)
        Me.Controls.Add(Me.stor_name)
        Me.Controls.Add(Me.stor_id)
        Me.Controls.Add(Me.oto)
        Me.Controls.Add(Me.hala)
        Me.Controls.Add(Me.hala2)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "ad_stor"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.RightToLeftLayout = True
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "مخزن / فرع"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents hala2 As System.Windows.Forms.Label
    Friend WithEvents hala As System.Windows.Forms.TextBox
    Friend WithEvents oto As System.Windows.Forms.TextBox
    Friend WithEvents stor_id As System.Windows.Forms.TextBox
    Friend WithEvents stor_name As System.Windows.Forms.TextBox
    Friend WithEvents AccID As System.Windows.Forms.TextBox
    Friend WithEvents default_box As System.Windows.Forms.ComboBox
    Friend WithEvents default_sale As System.Windows.Forms.ComboBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
End Class
