<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class sim_kind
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(sim_kind))
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.Label5 = New System.Windows.Forms.Label()
        Me.k_nosale = New System.Windows.Forms.CheckBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.k_decrp = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.k_name = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.k_code = New System.Windows.Forms.TextBox()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.k_uint_puy = New System.Windows.Forms.TextBox()
        Me.lbl1 = New System.Windows.Forms.Label()
        Me.k_unit_price1 = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.k_unit_barcode = New System.Windows.Forms.TextBox()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.k_unit_price3 = New System.Windows.Forms.TextBox()
        Me.k_unit_price2 = New System.Windows.Forms.TextBox()
        Me.lbl3 = New System.Windows.Forms.Label()
        Me.lbl2 = New System.Windows.Forms.Label()
        Me.k_unit_name = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "Extras-1-(38).png")
        Me.ImageList1.Images.SetKeyName(1, "add2.png")
        Me.ImageList1.Images.SetKeyName(2, "check2.png")
        Me.ImageList1.Images.SetKeyName(3, "disk.png")
        Me.ImageList1.Images.SetKeyName(4, "edit_add.png")
        Me.ImageList1.Images.SetKeyName(5, "Shutdown-4823.png")
        '
        'Label5
        '
        Me.Label5.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label5.Font = New System.Drawing.Font("justagain DIN", 18.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(168, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(376, 9)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(158, 41)
        Me.Label5.TabIndex = 127
        Me.Label5.Text = "تفاصيل الصنف"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'k_nosale
        '
        Me.k_nosale.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.k_nosale.AutoSize = True
        Me.k_nosale.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.k_nosale.Location = New System.Drawing.Point(278, 164)
        Me.k_nosale.Name = "k_nosale"
        Me.k_nosale.Size = New System.Drawing.Size(178, 21)
        Me.k_nosale.TabIndex = 4
        Me.k_nosale.Text = "صنف خدمي ليس له رصيد"
        Me.k_nosale.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.k_nosale.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.Label4.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label4.Location = New System.Drawing.Point(459, 118)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(75, 17)
        Me.Label4.TabIndex = 169
        Me.Label4.Text = "الوصف"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'k_decrp
        '
        Me.k_decrp.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.k_decrp.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.k_decrp.Location = New System.Drawing.Point(129, 111)
        Me.k_decrp.Name = "k_decrp"
        Me.k_decrp.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.k_decrp.Size = New System.Drawing.Size(327, 24)
        Me.k_decrp.TabIndex = 2
        '
        'Label3
        '
        Me.Label3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.Label3.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label3.Location = New System.Drawing.Point(459, 91)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(75, 17)
        Me.Label3.TabIndex = 168
        Me.Label3.Text = "اسم الصنف"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'k_name
        '
        Me.k_name.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.k_name.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.k_name.Location = New System.Drawing.Point(129, 84)
        Me.k_name.Name = "k_name"
        Me.k_name.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.k_name.Size = New System.Drawing.Size(327, 24)
        Me.k_name.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.Label2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label2.Location = New System.Drawing.Point(459, 64)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(75, 17)
        Me.Label2.TabIndex = 167
        Me.Label2.Text = "كود الصنف"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'k_code
        '
        Me.k_code.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.k_code.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.k_code.Location = New System.Drawing.Point(311, 57)
        Me.k_code.Name = "k_code"
        Me.k_code.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.k_code.Size = New System.Drawing.Size(145, 24)
        Me.k_code.TabIndex = 0
        Me.k_code.TabStop = False
        '
        'Button2
        '
        Me.Button2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button2.BackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.Button2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button2.FlatAppearance.BorderSize = 0
        Me.Button2.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.Button2.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.Button2.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button2.ImageIndex = 2
        Me.Button2.ImageList = Me.ImageList1
        Me.Button2.Location = New System.Drawing.Point(343, 359)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(113, 44)
        Me.Button2.TabIndex = 11
        Me.Button2.Text = "إضافة"
        Me.Button2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button2.UseVisualStyleBackColor = False
        '
        'Button1
        '
        Me.Button1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button1.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.Button1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.Button1.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button1.ImageIndex = 5
        Me.Button1.ImageList = Me.ImageList1
        Me.Button1.Location = New System.Drawing.Point(19, 359)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(113, 44)
        Me.Button1.TabIndex = 12
        Me.Button1.Text = "إغلاق"
        Me.Button1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.Label7.Location = New System.Drawing.Point(459, 227)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(75, 17)
        Me.Label7.TabIndex = 174
        Me.Label7.Text = "سعر الشراء"
        '
        'k_uint_puy
        '
        Me.k_uint_puy.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.k_uint_puy.Location = New System.Drawing.Point(363, 220)
        Me.k_uint_puy.Name = "k_uint_puy"
        Me.k_uint_puy.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.k_uint_puy.Size = New System.Drawing.Size(93, 24)
        Me.k_uint_puy.TabIndex = 7
        Me.k_uint_puy.Text = "0"
        Me.k_uint_puy.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lbl1
        '
        Me.lbl1.AutoSize = True
        Me.lbl1.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.lbl1.Location = New System.Drawing.Point(459, 257)
        Me.lbl1.Name = "lbl1"
        Me.lbl1.Size = New System.Drawing.Size(76, 17)
        Me.lbl1.TabIndex = 179
        Me.lbl1.Text = "سعر البيع 1"
        '
        'k_unit_price1
        '
        Me.k_unit_price1.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.k_unit_price1.Location = New System.Drawing.Point(363, 250)
        Me.k_unit_price1.Name = "k_unit_price1"
        Me.k_unit_price1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.k_unit_price1.Size = New System.Drawing.Size(93, 24)
        Me.k_unit_price1.TabIndex = 8
        Me.k_unit_price1.Text = "0"
        Me.k_unit_price1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.Label1.Location = New System.Drawing.Point(459, 198)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(41, 17)
        Me.Label1.TabIndex = 178
        Me.Label1.Text = "باركود"
        '
        'k_unit_barcode
        '
        Me.k_unit_barcode.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.k_unit_barcode.Location = New System.Drawing.Point(311, 191)
        Me.k_unit_barcode.Multiline = True
        Me.k_unit_barcode.Name = "k_unit_barcode"
        Me.k_unit_barcode.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.k_unit_barcode.Size = New System.Drawing.Size(145, 24)
        Me.k_unit_barcode.TabIndex = 5
        '
        'Button3
        '
        Me.Button3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button3.BackColor = System.Drawing.SystemColors.Control
        Me.Button3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button3.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.Button3.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.Button3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button3.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button3.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button3.ImageIndex = 4
        Me.Button3.Location = New System.Drawing.Point(220, 188)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(85, 27)
        Me.Button3.TabIndex = 6
        Me.Button3.Text = "توليد تلقائي"
        Me.Button3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button3.UseVisualStyleBackColor = False
        '
        'k_unit_price3
        '
        Me.k_unit_price3.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.k_unit_price3.Location = New System.Drawing.Point(363, 308)
        Me.k_unit_price3.Name = "k_unit_price3"
        Me.k_unit_price3.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.k_unit_price3.Size = New System.Drawing.Size(93, 22)
        Me.k_unit_price3.TabIndex = 9
        Me.k_unit_price3.Text = "0"
        Me.k_unit_price3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'k_unit_price2
        '
        Me.k_unit_price2.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.k_unit_price2.Location = New System.Drawing.Point(363, 280)
        Me.k_unit_price2.Name = "k_unit_price2"
        Me.k_unit_price2.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.k_unit_price2.Size = New System.Drawing.Size(93, 22)
        Me.k_unit_price2.TabIndex = 10
        Me.k_unit_price2.Text = "0"
        Me.k_unit_price2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lbl3
        '
        Me.lbl3.AutoSize = True
        Me.lbl3.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.lbl3.Location = New System.Drawing.Point(459, 311)
        Me.lbl3.Name = "lbl3"
        Me.lbl3.Size = New System.Drawing.Size(76, 17)
        Me.lbl3.TabIndex = 184
        Me.lbl3.Text = "سعر البيع 3"
        '
        'lbl2
        '
        Me.lbl2.AutoSize = True
        Me.lbl2.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.lbl2.Location = New System.Drawing.Point(459, 286)
        Me.lbl2.Name = "lbl2"
        Me.lbl2.Size = New System.Drawing.Size(76, 17)
        Me.lbl2.TabIndex = 183
        Me.lbl2.Text = "سعر البيع 2"
        '
        'k_unit_name
        '
        Me.k_unit_name.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.k_unit_name.FormattingEnabled = True
        Me.k_unit_name.Location = New System.Drawing.Point(319, 138)
        Me.k_unit_name.Name = "k_unit_name"
        Me.k_unit_name.Size = New System.Drawing.Size(137, 22)
        Me.k_unit_name.TabIndex = 3
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.Label6.Location = New System.Drawing.Point(459, 145)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(76, 17)
        Me.Label6.TabIndex = 186
        Me.Label6.Text = "اسم الوحدة"
        '
        'sim_kind
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(546, 415)
        Me.Controls.Add(Me.k_unit_name)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.lbl3)
        Me.Controls.Add(Me.lbl2)
        Me.Controls.Add(Me.k_unit_price3)
        Me.Controls.Add(Me.k_unit_price2)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.k_uint_puy)
        Me.Controls.Add(Me.lbl1)
        Me.Controls.Add(Me.k_unit_price1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.k_unit_barcode)
        Me.Controls.Add(Me.k_nosale)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.k_decrp)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.k_name)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.k_code)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "sim_kind"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "إضافة صنف سريع"
        Me.TopMost = True
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents k_nosale As System.Windows.Forms.CheckBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents k_decrp As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents k_name As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents k_code As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents k_uint_puy As System.Windows.Forms.TextBox
    Friend WithEvents lbl1 As System.Windows.Forms.Label
    Friend WithEvents k_unit_price1 As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents k_unit_barcode As System.Windows.Forms.TextBox
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents k_unit_price3 As System.Windows.Forms.TextBox
    Friend WithEvents k_unit_price2 As System.Windows.Forms.TextBox
    Friend WithEvents lbl3 As System.Windows.Forms.Label
    Friend WithEvents lbl2 As System.Windows.Forms.Label
    Friend WithEvents k_unit_name As System.Windows.Forms.ComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
End Class
