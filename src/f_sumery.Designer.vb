<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class f_sumery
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
        Me.fs_total = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.fs_khasm_p = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.fs_khasm_c = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.fs_safi = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.tax = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.fs_safi_a = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.cash = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.net = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.resale = New System.Windows.Forms.TextBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.fs_madfo = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.fs_baki = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.pcash = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.back = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.box_name = New System.Windows.Forms.ComboBox()
        Me.cprint = New System.Windows.Forms.CheckBox()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.f = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(190, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(130, 20)
        Me.Label1.Text = "الإجمالي"
        '
        'fs_total
        '
        Me.fs_total.Location = New System.Drawing.Point(20, 12)
        Me.fs_total.Name = "fs_total"
        Me.fs_total.Size = New System.Drawing.Size(165, 24)
        Me.fs_total.TabIndex = 0
        Me.fs_total.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.fs_total.ReadOnly = True
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(190, 45)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(130, 20)
        Me.Label2.Text = "الخصم %"
        '
        'fs_khasm_p
        '
        Me.fs_khasm_p.Location = New System.Drawing.Point(20, 42)
        Me.fs_khasm_p.Name = "fs_khasm_p"
        Me.fs_khasm_p.Size = New System.Drawing.Size(165, 24)
        Me.fs_khasm_p.TabIndex = 1
        Me.fs_khasm_p.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(190, 75)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(130, 20)
        Me.Label3.Text = "قيمة الخصم"
        '
        'fs_khasm_c
        '
        Me.fs_khasm_c.Location = New System.Drawing.Point(20, 72)
        Me.fs_khasm_c.Name = "fs_khasm_c"
        Me.fs_khasm_c.Size = New System.Drawing.Size(165, 24)
        Me.fs_khasm_c.TabIndex = 2
        Me.fs_khasm_c.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(190, 105)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(130, 20)
        Me.Label4.Text = "الصافي"
        '
        'fs_safi
        '
        Me.fs_safi.Location = New System.Drawing.Point(20, 102)
        Me.fs_safi.Name = "fs_safi"
        Me.fs_safi.Size = New System.Drawing.Size(165, 24)
        Me.fs_safi.TabIndex = 3
        Me.fs_safi.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.fs_safi.ReadOnly = True
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(190, 135)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(130, 20)
        Me.Label11.Text = "الضريبة"
        '
        'tax
        '
        Me.tax.Location = New System.Drawing.Point(20, 132)
        Me.tax.Name = "tax"
        Me.tax.Size = New System.Drawing.Size(165, 24)
        Me.tax.TabIndex = 4
        Me.tax.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.tax.ReadOnly = True
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(190, 165)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(130, 20)
        Me.Label12.Text = "الصافي بعد الضريبة"
        '
        'fs_safi_a
        '
        Me.fs_safi_a.Location = New System.Drawing.Point(20, 162)
        Me.fs_safi_a.Name = "fs_safi_a"
        Me.fs_safi_a.Size = New System.Drawing.Size(165, 24)
        Me.fs_safi_a.TabIndex = 5
        Me.fs_safi_a.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.fs_safi_a.ReadOnly = True
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(190, 195)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(130, 20)
        Me.Label5.Text = "نقدي"
        '
        'cash
        '
        Me.cash.Location = New System.Drawing.Point(20, 192)
        Me.cash.Name = "cash"
        Me.cash.Size = New System.Drawing.Size(165, 24)
        Me.cash.TabIndex = 6
        Me.cash.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(190, 225)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(130, 20)
        Me.Label13.Text = "شبكة"
        '
        'net
        '
        Me.net.Location = New System.Drawing.Point(20, 222)
        Me.net.Name = "net"
        Me.net.Size = New System.Drawing.Size(165, 24)
        Me.net.TabIndex = 7
        Me.net.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(190, 255)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(130, 20)
        Me.Label7.Text = "مرتجع"
        '
        'resale
        '
        Me.resale.Location = New System.Drawing.Point(56, 252)
        Me.resale.Name = "resale"
        Me.resale.Size = New System.Drawing.Size(129, 24)
        Me.resale.TabIndex = 8
        Me.resale.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(20, 252)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(32, 24)
        Me.Button1.TabIndex = 9
        Me.Button1.Text = ".."
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(190, 285)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(130, 20)
        Me.Label10.Text = "المدفوع"
        '
        'fs_madfo
        '
        Me.fs_madfo.Location = New System.Drawing.Point(20, 282)
        Me.fs_madfo.Name = "fs_madfo"
        Me.fs_madfo.Size = New System.Drawing.Size(165, 24)
        Me.fs_madfo.TabIndex = 10
        Me.fs_madfo.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.fs_madfo.ReadOnly = True
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(190, 315)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(130, 20)
        Me.Label6.Text = "المتبقي (آجل)"
        '
        'fs_baki
        '
        Me.fs_baki.Location = New System.Drawing.Point(20, 312)
        Me.fs_baki.Name = "fs_baki"
        Me.fs_baki.Size = New System.Drawing.Size(165, 24)
        Me.fs_baki.TabIndex = 11
        Me.fs_baki.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.fs_baki.ReadOnly = True
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(190, 345)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(130, 20)
        Me.Label9.Text = "المبلغ المستلم"
        '
        'pcash
        '
        Me.pcash.Location = New System.Drawing.Point(20, 342)
        Me.pcash.Name = "pcash"
        Me.pcash.Size = New System.Drawing.Size(165, 24)
        Me.pcash.TabIndex = 12
        Me.pcash.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(190, 375)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(130, 20)
        Me.Label8.Text = "الباقي للعميل"
        '
        'back
        '
        Me.back.Location = New System.Drawing.Point(20, 372)
        Me.back.Name = "back"
        Me.back.Size = New System.Drawing.Size(165, 24)
        Me.back.TabIndex = 13
        Me.back.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.back.ReadOnly = True
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(190, 405)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(130, 20)
        Me.Label14.Text = "الصندوق"
        '
        'box_name
        '
        Me.box_name.Location = New System.Drawing.Point(20, 402)
        Me.box_name.Name = "box_name"
        Me.box_name.Size = New System.Drawing.Size(165, 24)
        Me.box_name.TabIndex = 14
        '
        'cprint
        '
        Me.cprint.Location = New System.Drawing.Point(20, 434)
        Me.cprint.Name = "cprint"
        Me.cprint.Size = New System.Drawing.Size(300, 24)
        Me.cprint.TabIndex = 15
        Me.cprint.Text = "طباعة بعد الحفظ"
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(170, 466)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(150, 34)
        Me.Button2.TabIndex = 16
        Me.Button2.Text = "موافق"
        Me.Button2.DialogResult = System.Windows.Forms.DialogResult.OK
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(20, 466)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(145, 34)
        Me.Button3.TabIndex = 17
        Me.Button3.Text = "إلغاء"
        Me.Button3.DialogResult = System.Windows.Forms.DialogResult.Cancel
        '
        'f
        '
        Me.f.Location = New System.Drawing.Point(20, 466)
        Me.f.Name = "f"
        Me.f.Size = New System.Drawing.Size(20, 24)
        Me.f.TabIndex = 18
        Me.f.Visible = False
        '
        'f_sumery
        '
        Me.AcceptButton = Me.Button2
        Me.CancelButton = Me.Button3
        Me.ClientSize = New System.Drawing.Size(334, 512)
        Me.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ملخص الدفع"
        Me.Controls.Add(Me.f)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.cprint)
        Me.Controls.Add(Me.box_name)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.back)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.pcash)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.fs_baki)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.fs_madfo)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.resale)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.net)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.cash)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.fs_safi_a)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.tax)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.fs_safi)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.fs_khasm_c)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.fs_khasm_p)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.fs_total)
        Me.Controls.Add(Me.Label1)
        Me.Name = "f_sumery"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents fs_total As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents fs_khasm_p As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents fs_khasm_c As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents fs_safi As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents tax As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents fs_safi_a As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents cash As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents net As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents resale As System.Windows.Forms.TextBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents fs_madfo As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents fs_baki As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents pcash As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents back As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents box_name As System.Windows.Forms.ComboBox
    Friend WithEvents cprint As System.Windows.Forms.CheckBox
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents f As System.Windows.Forms.TextBox
End Class
