<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class all_gornal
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(all_gornal))
        Dim ListViewItem7 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("")
        Dim ListViewItem8 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("")
        Me.Button1 = New System.Windows.Forms.Button()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.ImageList2 = New System.Windows.Forms.ImageList(Me.components)
        Me.user0 = New System.Windows.Forms.ComboBox()
        Me.Button10 = New System.Windows.Forms.Button()
        Me.k_code = New System.Windows.Forms.TextBox()
        Me.reng = New System.Windows.Forms.ComboBox()
        Me.DTP1 = New System.Windows.Forms.DateTimePicker()
        Me.date_from = New System.Windows.Forms.MaskedTextBox()
        Me.DTP2 = New System.Windows.Forms.DateTimePicker()
        Me.date_to = New System.Windows.Forms.MaskedTextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.gor_kind0 = New System.Windows.Forms.ComboBox()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.ImageList3 = New System.Windows.Forms.ImageList(Me.components)
        Me.Button5 = New System.Windows.Forms.Button()
        Me.oto0 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.gor_id = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.gor_date = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.gor_time = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.gor_kind = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.aprove = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.total_ac_maden = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.total_ac_dayen = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.gor_memo = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ListView1 = New System.Windows.Forms.ListView()
        Me.m = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.user_in0 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.id_ky = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.s_kind = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.List2 = New System.Windows.Forms.ListView()
        Me.otosf = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ms = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.gor_id0 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ac_maden = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ac_dayen = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ac_code = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ac_name = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Label4 = New System.Windows.Forms.Label()
        Me.g1 = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.g2 = New System.Windows.Forms.TextBox()
        Me.gor_id000 = New System.Windows.Forms.TextBox()
        Me.oto00 = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.id_ky0 = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.gor_id00 = New System.Windows.Forms.TextBox()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.aprove0 = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.gor_memo0 = New System.Windows.Forms.TextBox()
        Me.gor_kind00 = New System.Windows.Forms.TextBox()
        Me.s_kind0 = New System.Windows.Forms.TextBox()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Button1
        '
        Me.Button1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button1.BackColor = System.Drawing.SystemColors.Control
        Me.Button1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.Button1.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button1.ImageIndex = 10
        Me.Button1.ImageList = Me.ImageList1
        Me.Button1.Location = New System.Drawing.Point(975, 170)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(82, 61)
        Me.Button1.TabIndex = 13
        Me.Button1.Text = "حذف"
        Me.Button1.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button1.UseVisualStyleBackColor = False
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
        Me.ImageList1.Images.SetKeyName(5, "Extras-1-(52).png")
        Me.ImageList1.Images.SetKeyName(6, "Currency Exchange.png")
        Me.ImageList1.Images.SetKeyName(7, "edit_remove.png")
        Me.ImageList1.Images.SetKeyName(8, "Sell Property.png")
        Me.ImageList1.Images.SetKeyName(9, "Currency Exchange.png")
        Me.ImageList1.Images.SetKeyName(10, "delete2.png")
        Me.ImageList1.Images.SetKeyName(11, "edit_remove.png")
        Me.ImageList1.Images.SetKeyName(12, "money.png")
        Me.ImageList1.Images.SetKeyName(13, "My Money XP.png")
        Me.ImageList1.Images.SetKeyName(14, "note_edit (2).png")
        Me.ImageList1.Images.SetKeyName(15, "pencil_delete.png")
        Me.ImageList1.Images.SetKeyName(16, "richtext_editor.png")
        Me.ImageList1.Images.SetKeyName(17, "Sell Property.png")
        Me.ImageList1.Images.SetKeyName(18, "printer.png")
        Me.ImageList1.Images.SetKeyName(19, "folder_explore.png")
        Me.ImageList1.Images.SetKeyName(20, "report.png")
        Me.ImageList1.Images.SetKeyName(21, "barcode.png")
        Me.ImageList1.Images.SetKeyName(22, "Search-52.png")
        Me.ImageList1.Images.SetKeyName(23, "Search-523232.png")
        Me.ImageList1.Images.SetKeyName(24, "Search-522525.png")
        '
        'Button2
        '
        Me.Button2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button2.BackColor = System.Drawing.SystemColors.Control
        Me.Button2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button2.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.Button2.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button2.ImageIndex = 16
        Me.Button2.ImageList = Me.ImageList1
        Me.Button2.Location = New System.Drawing.Point(1062, 170)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(82, 61)
        Me.Button2.TabIndex = 12
        Me.Button2.Text = "تعديل"
        Me.Button2.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button2.UseVisualStyleBackColor = False
        '
        'Button3
        '
        Me.Button3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button3.BackColor = System.Drawing.SystemColors.Control
        Me.Button3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button3.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.Button3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.Button3.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button3.ImageIndex = 4
        Me.Button3.ImageList = Me.ImageList1
        Me.Button3.Location = New System.Drawing.Point(1149, 170)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(87, 61)
        Me.Button3.TabIndex = 11
        Me.Button3.Text = "جديد"
        Me.Button3.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button3.UseVisualStyleBackColor = False
        '
        'Button6
        '
        Me.Button6.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button6.BackColor = System.Drawing.SystemColors.Control
        Me.Button6.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button6.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.Button6.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.Button6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button6.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.Button6.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button6.ImageIndex = 18
        Me.Button6.ImageList = Me.ImageList1
        Me.Button6.Location = New System.Drawing.Point(974, 237)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(262, 39)
        Me.Button6.TabIndex = 14
        Me.Button6.Text = "طباعة التقرير"
        Me.Button6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button6.UseVisualStyleBackColor = False
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(168, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1249, 36)
        Me.Panel1.TabIndex = 151
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("justagain DIN", 18.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(1058, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(191, 36)
        Me.Label1.TabIndex = 87
        Me.Label1.Text = "قيود اليومية"
        '
        'Button9
        '
        Me.Button9.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button9.BackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.Button9.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button9.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.Button9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button9.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.Button9.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button9.ImageIndex = 0
        Me.Button9.ImageList = Me.ImageList2
        Me.Button9.Location = New System.Drawing.Point(830, 132)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(136, 32)
        Me.Button9.TabIndex = 9
        Me.Button9.Text = "عرض القيود"
        Me.Button9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button9.UseVisualStyleBackColor = False
        '
        'ImageList2
        '
        Me.ImageList2.ImageStream = CType(resources.GetObject("ImageList2.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList2.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList2.Images.SetKeyName(0, "Search-522525.png")
        '
        'user0
        '
        Me.user0.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.user0.BackColor = System.Drawing.SystemColors.Control
        Me.user0.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.user0.FormattingEnabled = True
        Me.user0.Items.AddRange(New Object() {"كل الحسابات", "العملاء فقط", "الموردين فقط", "مندوبين المبيعات فقط", "الحسابات الأخرى فقط"})
        Me.user0.Location = New System.Drawing.Point(360, 58)
        Me.user0.Name = "user0"
        Me.user0.Size = New System.Drawing.Size(113, 21)
        Me.user0.TabIndex = 7
        '
        'Button10
        '
        Me.Button10.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button10.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button10.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.Button10.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button10.ImageIndex = 0
        Me.Button10.ImageList = Me.ImageList1
        Me.Button10.Location = New System.Drawing.Point(5, 39)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(113, 44)
        Me.Button10.TabIndex = 13
        Me.Button10.Text = "إغلاق"
        Me.Button10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button10.UseVisualStyleBackColor = True
        '
        'k_code
        '
        Me.k_code.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.k_code.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.k_code.Location = New System.Drawing.Point(242, 138)
        Me.k_code.Name = "k_code"
        Me.k_code.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.k_code.Size = New System.Drawing.Size(75, 24)
        Me.k_code.TabIndex = 168
        Me.k_code.Visible = False
        '
        'reng
        '
        Me.reng.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.reng.BackColor = System.Drawing.SystemColors.Control
        Me.reng.DisplayMember = "العام الحالي"
        Me.reng.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.reng.FormattingEnabled = True
        Me.reng.ItemHeight = 13
        Me.reng.Items.AddRange(New Object() {"من تاريخ", "اليوم", "الأمس", "الأسبوع الحالي", "الشهر الحالي", "العام الحالي", "العام السابق", "من البداية"})
        Me.reng.Location = New System.Drawing.Point(1130, 57)
        Me.reng.Name = "reng"
        Me.reng.Size = New System.Drawing.Size(106, 21)
        Me.reng.TabIndex = 172
        Me.reng.TabStop = False
        '
        'DTP1
        '
        Me.DTP1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DTP1.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.DTP1.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DTP1.Location = New System.Drawing.Point(991, 58)
        Me.DTP1.Name = "DTP1"
        Me.DTP1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.DTP1.RightToLeftLayout = True
        Me.DTP1.Size = New System.Drawing.Size(20, 20)
        Me.DTP1.TabIndex = 174
        Me.DTP1.TabStop = False
        '
        'date_from
        '
        Me.date_from.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.date_from.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.date_from.Location = New System.Drawing.Point(1012, 58)
        Me.date_from.Name = "date_from"
        Me.date_from.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.date_from.Size = New System.Drawing.Size(113, 20)
        Me.date_from.TabIndex = 0
        Me.date_from.ValidatingType = GetType(Date)
        '
        'DTP2
        '
        Me.DTP2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DTP2.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.DTP2.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DTP2.Location = New System.Drawing.Point(791, 57)
        Me.DTP2.Name = "DTP2"
        Me.DTP2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.DTP2.RightToLeftLayout = True
        Me.DTP2.Size = New System.Drawing.Size(20, 20)
        Me.DTP2.TabIndex = 176
        Me.DTP2.TabStop = False
        '
        'date_to
        '
        Me.date_to.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.date_to.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.date_to.Location = New System.Drawing.Point(813, 57)
        Me.date_to.Name = "date_to"
        Me.date_to.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.date_to.Size = New System.Drawing.Size(113, 20)
        Me.date_to.TabIndex = 1
        Me.date_to.ValidatingType = GetType(Date)
        '
        'Label2
        '
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.Label2.Location = New System.Drawing.Point(929, 60)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(48, 13)
        Me.Label2.TabIndex = 177
        Me.Label2.Text = "إلى تاريخ"
        '
        'Label7
        '
        Me.Label7.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.Label7.Location = New System.Drawing.Point(478, 62)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(81, 13)
        Me.Label7.TabIndex = 180
        Me.Label7.Text = "اسم المستخدم"
        '
        'Label8
        '
        Me.Label8.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.Label8.Location = New System.Drawing.Point(726, 61)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(47, 13)
        Me.Label8.TabIndex = 182
        Me.Label8.Text = "نوع القيد"
        '
        'gor_kind0
        '
        Me.gor_kind0.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gor_kind0.BackColor = System.Drawing.SystemColors.Control
        Me.gor_kind0.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.gor_kind0.FormattingEnabled = True
        Me.gor_kind0.Items.AddRange(New Object() {"قيد افتتاحي", "قيد ختامي", "قيد عام", "قيد مرحل من السندات", "قيد ترصيد إفتتاحي"})
        Me.gor_kind0.Location = New System.Drawing.Point(608, 57)
        Me.gor_kind0.Name = "gor_kind0"
        Me.gor_kind0.Size = New System.Drawing.Size(113, 21)
        Me.gor_kind0.TabIndex = 4
        '
        'Button4
        '
        Me.Button4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button4.BackColor = System.Drawing.Color.Gainsboro
        Me.Button4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button4.FlatAppearance.BorderSize = 0
        Me.Button4.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.Button4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.Button4.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button4.ImageIndex = 0
        Me.Button4.ImageList = Me.ImageList3
        Me.Button4.Location = New System.Drawing.Point(582, 57)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(25, 21)
        Me.Button4.TabIndex = 183
        Me.Button4.TabStop = False
        Me.Button4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button4.UseVisualStyleBackColor = False
        '
        'ImageList3
        '
        Me.ImageList3.ImageStream = CType(resources.GetObject("ImageList3.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList3.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList3.Images.SetKeyName(0, "Delete-16.png")
        '
        'Button5
        '
        Me.Button5.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button5.BackColor = System.Drawing.Color.Gainsboro
        Me.Button5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button5.FlatAppearance.BorderSize = 0
        Me.Button5.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.Button5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button5.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.Button5.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button5.ImageIndex = 0
        Me.Button5.ImageList = Me.ImageList3
        Me.Button5.Location = New System.Drawing.Point(329, 58)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(25, 21)
        Me.Button5.TabIndex = 184
        Me.Button5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button5.UseVisualStyleBackColor = False
        '
        'oto0
        '
        Me.oto0.Text = ""
        Me.oto0.Width = 0
        '
        'gor_id
        '
        Me.gor_id.Text = "رقم القيد"
        Me.gor_id.Width = 72
        '
        'gor_date
        '
        Me.gor_date.Text = "التاريخ"
        Me.gor_date.Width = 80
        '
        'gor_time
        '
        Me.gor_time.Text = "الوقت"
        Me.gor_time.Width = 90
        '
        'gor_kind
        '
        Me.gor_kind.Text = "نوع القيد"
        Me.gor_kind.Width = 148
        '
        'aprove
        '
        Me.aprove.Text = "حالة القيد"
        Me.aprove.Width = 100
        '
        'total_ac_maden
        '
        Me.total_ac_maden.Text = "إجمالي مدين"
        Me.total_ac_maden.Width = 99
        '
        'total_ac_dayen
        '
        Me.total_ac_dayen.Text = "إجمالي دائن"
        Me.total_ac_dayen.Width = 94
        '
        'gor_memo
        '
        Me.gor_memo.Text = "ملاحظات"
        Me.gor_memo.Width = 296
        '
        'ListView1
        '
        Me.ListView1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ListView1.BackColor = System.Drawing.SystemColors.Window
        Me.ListView1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.oto0, Me.m, Me.gor_date, Me.gor_time, Me.gor_id, Me.gor_kind, Me.aprove, Me.total_ac_maden, Me.total_ac_dayen, Me.gor_memo, Me.user_in0, Me.id_ky, Me.s_kind})
        Me.ListView1.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.ListView1.ForeColor = System.Drawing.SystemColors.WindowFrame
        Me.ListView1.FullRowSelect = True
        Me.ListView1.GridLines = True
        Me.ListView1.Items.AddRange(New System.Windows.Forms.ListViewItem() {ListViewItem7})
        Me.ListView1.Location = New System.Drawing.Point(10, 170)
        Me.ListView1.MultiSelect = False
        Me.ListView1.Name = "ListView1"
        Me.ListView1.RightToLeftLayout = True
        Me.ListView1.Size = New System.Drawing.Size(959, 231)
        Me.ListView1.TabIndex = 12
        Me.ListView1.UseCompatibleStateImageBehavior = False
        Me.ListView1.View = System.Windows.Forms.View.Details
        '
        'm
        '
        Me.m.Text = "م"
        Me.m.Width = 0
        '
        'user_in0
        '
        Me.user_in0.Text = "المستخدم"
        Me.user_in0.Width = 108
        '
        'id_ky
        '
        Me.id_ky.Width = 0
        '
        's_kind
        '
        Me.s_kind.Text = "s_kind"
        Me.s_kind.Width = 0
        '
        'List2
        '
        Me.List2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.List2.BackColor = System.Drawing.SystemColors.Window
        Me.List2.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.otosf, Me.ms, Me.gor_id0, Me.ac_maden, Me.ac_dayen, Me.ac_code, Me.ac_name})
        Me.List2.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.List2.ForeColor = System.Drawing.SystemColors.WindowFrame
        Me.List2.FullRowSelect = True
        Me.List2.GridLines = True
        Me.List2.Items.AddRange(New System.Windows.Forms.ListViewItem() {ListViewItem8})
        Me.List2.Location = New System.Drawing.Point(10, 432)
        Me.List2.MultiSelect = False
        Me.List2.Name = "List2"
        Me.List2.RightToLeftLayout = True
        Me.List2.Size = New System.Drawing.Size(959, 195)
        Me.List2.TabIndex = 200
        Me.List2.UseCompatibleStateImageBehavior = False
        Me.List2.View = System.Windows.Forms.View.Details
        '
        'otosf
        '
        Me.otosf.Text = ""
        Me.otosf.Width = 0
        '
        'ms
        '
        Me.ms.Text = "م"
        Me.ms.Width = 35
        '
        'gor_id0
        '
        Me.gor_id0.Width = 0
        '
        'ac_maden
        '
        Me.ac_maden.Text = "مدين"
        Me.ac_maden.Width = 97
        '
        'ac_dayen
        '
        Me.ac_dayen.Text = "دائن"
        Me.ac_dayen.Width = 104
        '
        'ac_code
        '
        Me.ac_code.Text = "رقم الحساب"
        Me.ac_code.Width = 123
        '
        'ac_name
        '
        Me.ac_name.Text = "اسم الحساب"
        Me.ac_name.Width = 297
        '
        'Label4
        '
        Me.Label4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label4.BackColor = System.Drawing.SystemColors.Control
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.Label4.Location = New System.Drawing.Point(881, 406)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(86, 20)
        Me.Label4.TabIndex = 202
        Me.Label4.Text = "إجمالي مدين"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'g1
        '
        Me.g1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.g1.BackColor = System.Drawing.SystemColors.Control
        Me.g1.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.g1.Location = New System.Drawing.Point(755, 406)
        Me.g1.Name = "g1"
        Me.g1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.g1.Size = New System.Drawing.Size(124, 20)
        Me.g1.TabIndex = 201
        '
        'Label5
        '
        Me.Label5.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label5.BackColor = System.Drawing.SystemColors.Control
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.Label5.Location = New System.Drawing.Point(663, 406)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(86, 20)
        Me.Label5.TabIndex = 204
        Me.Label5.Text = "إجمالي دائن"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'g2
        '
        Me.g2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.g2.BackColor = System.Drawing.SystemColors.Control
        Me.g2.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.g2.Location = New System.Drawing.Point(537, 406)
        Me.g2.Name = "g2"
        Me.g2.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.g2.Size = New System.Drawing.Size(124, 20)
        Me.g2.TabIndex = 203
        '
        'gor_id000
        '
        Me.gor_id000.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gor_id000.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.gor_id000.Location = New System.Drawing.Point(434, 139)
        Me.gor_id000.Name = "gor_id000"
        Me.gor_id000.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.gor_id000.Size = New System.Drawing.Size(105, 20)
        Me.gor_id000.TabIndex = 213
        Me.gor_id000.Visible = False
        '
        'oto00
        '
        Me.oto00.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.oto00.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.oto00.Location = New System.Drawing.Point(565, 139)
        Me.oto00.Name = "oto00"
        Me.oto00.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.oto00.Size = New System.Drawing.Size(105, 20)
        Me.oto00.TabIndex = 214
        Me.oto00.Visible = False
        '
        'Label17
        '
        Me.Label17.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.Label17.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(168, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.Label17.Location = New System.Drawing.Point(682, 151)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(142, 13)
        Me.Label17.TabIndex = 225
        Me.Label17.Text = "الترتيب من الأحدث إلى الأقدم"
        '
        'id_ky0
        '
        Me.id_ky0.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.id_ky0.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.id_ky0.Location = New System.Drawing.Point(323, 139)
        Me.id_ky0.Name = "id_ky0"
        Me.id_ky0.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.id_ky0.Size = New System.Drawing.Size(105, 20)
        Me.id_ky0.TabIndex = 227
        Me.id_ky0.Visible = False
        '
        'Label9
        '
        Me.Label9.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.Label9.Location = New System.Drawing.Point(929, 84)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(49, 13)
        Me.Label9.TabIndex = 229
        Me.Label9.Text = "رقم القيد"
        '
        'gor_id00
        '
        Me.gor_id00.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gor_id00.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.gor_id00.Location = New System.Drawing.Point(858, 84)
        Me.gor_id00.Name = "gor_id00"
        Me.gor_id00.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.gor_id00.Size = New System.Drawing.Size(68, 20)
        Me.gor_id00.TabIndex = 228
        '
        'Button7
        '
        Me.Button7.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button7.BackColor = System.Drawing.Color.Gainsboro
        Me.Button7.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button7.FlatAppearance.BorderSize = 0
        Me.Button7.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.Button7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button7.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.Button7.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button7.ImageIndex = 0
        Me.Button7.ImageList = Me.ImageList3
        Me.Button7.Location = New System.Drawing.Point(582, 84)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(25, 21)
        Me.Button7.TabIndex = 232
        Me.Button7.TabStop = False
        Me.Button7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button7.UseVisualStyleBackColor = False
        '
        'Label3
        '
        Me.Label3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.Label3.Location = New System.Drawing.Point(726, 88)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(51, 13)
        Me.Label3.TabIndex = 231
        Me.Label3.Text = "حالة القيد"
        '
        'aprove0
        '
        Me.aprove0.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.aprove0.BackColor = System.Drawing.SystemColors.Control
        Me.aprove0.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.aprove0.FormattingEnabled = True
        Me.aprove0.Items.AddRange(New Object() {"قيد مبدئي", "قيد معتمد"})
        Me.aprove0.Location = New System.Drawing.Point(608, 84)
        Me.aprove0.Name = "aprove0"
        Me.aprove0.Size = New System.Drawing.Size(113, 21)
        Me.aprove0.TabIndex = 230
        '
        'Label6
        '
        Me.Label6.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.Label6.Location = New System.Drawing.Point(479, 85)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(48, 13)
        Me.Label6.TabIndex = 234
        Me.Label6.Text = "ملاحظات"
        '
        'gor_memo0
        '
        Me.gor_memo0.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gor_memo0.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.gor_memo0.Location = New System.Drawing.Point(242, 84)
        Me.gor_memo0.Name = "gor_memo0"
        Me.gor_memo0.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.gor_memo0.Size = New System.Drawing.Size(231, 20)
        Me.gor_memo0.TabIndex = 233
        '
        'gor_kind00
        '
        Me.gor_kind00.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gor_kind00.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.gor_kind00.Location = New System.Drawing.Point(161, 139)
        Me.gor_kind00.Name = "gor_kind00"
        Me.gor_kind00.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.gor_kind00.Size = New System.Drawing.Size(75, 24)
        Me.gor_kind00.TabIndex = 235
        Me.gor_kind00.Visible = False
        '
        's_kind0
        '
        Me.s_kind0.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.s_kind0.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.s_kind0.Location = New System.Drawing.Point(80, 138)
        Me.s_kind0.Name = "s_kind0"
        Me.s_kind0.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.s_kind0.Size = New System.Drawing.Size(75, 24)
        Me.s_kind0.TabIndex = 236
        Me.s_kind0.Visible = False
        '
        'all_gornal
        '
        Me.AcceptButton = Me.Button9
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1249, 639)
        Me.Controls.Add(Me.s_kind0)
        Me.Controls.Add(Me.gor_kind00)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.gor_memo0)
        Me.Controls.Add(Me.Button7)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.aprove0)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.gor_id00)
        Me.Controls.Add(Me.id_ky0)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.oto00)
        Me.Controls.Add(Me.gor_id000)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.g2)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.g1)
        Me.Controls.Add(Me.List2)
        Me.Controls.Add(Me.Button10)
        Me.Controls.Add(Me.Button5)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.gor_kind0)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.DTP2)
        Me.Controls.Add(Me.date_to)
        Me.Controls.Add(Me.DTP1)
        Me.Controls.Add(Me.date_from)
        Me.Controls.Add(Me.reng)
        Me.Controls.Add(Me.k_code)
        Me.Controls.Add(Me.user0)
        Me.Controls.Add(Me.Button9)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Button6)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.ListView1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "all_gornal"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Text = "قيود اليومية"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents user0 As System.Windows.Forms.ComboBox
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents Button10 As System.Windows.Forms.Button
    Friend WithEvents k_code As System.Windows.Forms.TextBox
    Friend WithEvents ImageList2 As System.Windows.Forms.ImageList
    Friend WithEvents reng As System.Windows.Forms.ComboBox
    Friend WithEvents DTP1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents date_from As System.Windows.Forms.MaskedTextBox
    Friend WithEvents DTP2 As System.Windows.Forms.DateTimePicker
    Friend WithEvents date_to As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents gor_kind0 As System.Windows.Forms.ComboBox
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents ImageList3 As System.Windows.Forms.ImageList
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents oto0 As System.Windows.Forms.ColumnHeader
    Friend WithEvents gor_id As System.Windows.Forms.ColumnHeader
    Friend WithEvents gor_date As System.Windows.Forms.ColumnHeader
    Friend WithEvents gor_time As System.Windows.Forms.ColumnHeader
    Friend WithEvents gor_kind As System.Windows.Forms.ColumnHeader
    Friend WithEvents aprove As System.Windows.Forms.ColumnHeader
    Friend WithEvents total_ac_maden As System.Windows.Forms.ColumnHeader
    Friend WithEvents total_ac_dayen As System.Windows.Forms.ColumnHeader
    Friend WithEvents gor_memo As System.Windows.Forms.ColumnHeader
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents m As System.Windows.Forms.ColumnHeader
    Friend WithEvents List2 As System.Windows.Forms.ListView
    Friend WithEvents otosf As System.Windows.Forms.ColumnHeader
    Friend WithEvents ms As System.Windows.Forms.ColumnHeader
    Friend WithEvents ac_code As System.Windows.Forms.ColumnHeader
    Friend WithEvents ac_name As System.Windows.Forms.ColumnHeader
    Friend WithEvents ac_maden As System.Windows.Forms.ColumnHeader
    Friend WithEvents ac_dayen As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents g1 As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents g2 As System.Windows.Forms.TextBox
    Friend WithEvents gor_id000 As System.Windows.Forms.TextBox
    Friend WithEvents gor_id0 As System.Windows.Forms.ColumnHeader
    Friend WithEvents oto00 As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents id_ky0 As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents gor_id00 As System.Windows.Forms.TextBox
    Friend WithEvents user_in0 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents aprove0 As System.Windows.Forms.ComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents gor_memo0 As System.Windows.Forms.TextBox
    Friend WithEvents id_ky As System.Windows.Forms.ColumnHeader
    Friend WithEvents gor_kind00 As System.Windows.Forms.TextBox
    Friend WithEvents s_kind As System.Windows.Forms.ColumnHeader
    Friend WithEvents s_kind0 As System.Windows.Forms.TextBox
End Class
