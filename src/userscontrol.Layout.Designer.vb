Partial Class userscontrol
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(userscontrol))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.hala2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.a3 = New System.Windows.Forms.TextBox()
        Me.a01 = New System.Windows.Forms.CheckBox()
        Me.stop1 = New System.Windows.Forms.CheckBox()
        Me.ofd = New System.Windows.Forms.OpenFileDialog()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.U_username = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.U_pasward = New System.Windows.Forms.TextBox()
        Me.oto = New System.Windows.Forms.TextBox()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.hala = New System.Windows.Forms.TextBox()
        Me.defult_store_Name = New System.Windows.Forms.ComboBox()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.u_mobile = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.u_email = New System.Windows.Forms.TextBox()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.yr_List = New System.Windows.Forms.ListBox()
        Me.yyr = New System.Windows.Forms.TextBox()
        Me.Button11 = New System.Windows.Forms.Button()
        Me.Button13 = New System.Windows.Forms.Button()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.a09 = New System.Windows.Forms.CheckBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.a08 = New System.Windows.Forms.CheckBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.a07 = New System.Windows.Forms.CheckBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.a06 = New System.Windows.Forms.CheckBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.a05 = New System.Windows.Forms.CheckBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.a04 = New System.Windows.Forms.CheckBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.a03 = New System.Windows.Forms.CheckBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.a02 = New System.Windows.Forms.CheckBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.b09 = New System.Windows.Forms.CheckBox()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.b08 = New System.Windows.Forms.CheckBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.b07 = New System.Windows.Forms.CheckBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.b06 = New System.Windows.Forms.CheckBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.b05 = New System.Windows.Forms.CheckBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.b04 = New System.Windows.Forms.CheckBox()
        Me.b03 = New System.Windows.Forms.CheckBox()
        Me.b01 = New System.Windows.Forms.CheckBox()
        Me.b02 = New System.Windows.Forms.CheckBox()
        Me.TabPage8 = New System.Windows.Forms.TabPage()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.c05 = New System.Windows.Forms.CheckBox()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.c04 = New System.Windows.Forms.CheckBox()
        Me.c03 = New System.Windows.Forms.CheckBox()
        Me.c01 = New System.Windows.Forms.CheckBox()
        Me.c02 = New System.Windows.Forms.CheckBox()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.s32 = New System.Windows.Forms.CheckBox()
        Me.s31 = New System.Windows.Forms.CheckBox()
        Me.s29 = New System.Windows.Forms.CheckBox()
        Me.s30 = New System.Windows.Forms.CheckBox()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.s28 = New System.Windows.Forms.CheckBox()
        Me.s27 = New System.Windows.Forms.CheckBox()
        Me.s25 = New System.Windows.Forms.CheckBox()
        Me.s26 = New System.Windows.Forms.CheckBox()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.s24 = New System.Windows.Forms.CheckBox()
        Me.s23 = New System.Windows.Forms.CheckBox()
        Me.s21 = New System.Windows.Forms.CheckBox()
        Me.s22 = New System.Windows.Forms.CheckBox()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.s20 = New System.Windows.Forms.CheckBox()
        Me.s19 = New System.Windows.Forms.CheckBox()
        Me.s17 = New System.Windows.Forms.CheckBox()
        Me.s18 = New System.Windows.Forms.CheckBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.s16 = New System.Windows.Forms.CheckBox()
        Me.s15 = New System.Windows.Forms.CheckBox()
        Me.s13 = New System.Windows.Forms.CheckBox()
        Me.s14 = New System.Windows.Forms.CheckBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.s12 = New System.Windows.Forms.CheckBox()
        Me.s11 = New System.Windows.Forms.CheckBox()
        Me.s09 = New System.Windows.Forms.CheckBox()
        Me.s10 = New System.Windows.Forms.CheckBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.s08 = New System.Windows.Forms.CheckBox()
        Me.s07 = New System.Windows.Forms.CheckBox()
        Me.s05 = New System.Windows.Forms.CheckBox()
        Me.s06 = New System.Windows.Forms.CheckBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.s04 = New System.Windows.Forms.CheckBox()
        Me.s03 = New System.Windows.Forms.CheckBox()
        Me.s01 = New System.Windows.Forms.CheckBox()
        Me.s02 = New System.Windows.Forms.CheckBox()
        Me.TabPage6 = New System.Windows.Forms.TabPage()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.d51 = New System.Windows.Forms.CheckBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.d41 = New System.Windows.Forms.CheckBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.d33 = New System.Windows.Forms.CheckBox()
        Me.d32 = New System.Windows.Forms.CheckBox()
        Me.d31 = New System.Windows.Forms.CheckBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.d23 = New System.Windows.Forms.CheckBox()
        Me.d22 = New System.Windows.Forms.CheckBox()
        Me.d21 = New System.Windows.Forms.CheckBox()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.d13 = New System.Windows.Forms.CheckBox()
        Me.d12 = New System.Windows.Forms.CheckBox()
        Me.d11 = New System.Windows.Forms.CheckBox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.d01 = New System.Windows.Forms.CheckBox()
        Me.TabPage7 = New System.Windows.Forms.TabPage()
        Me.tar = New System.Windows.Forms.CheckBox()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.k01 = New System.Windows.Forms.CheckBox()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.j04 = New System.Windows.Forms.CheckBox()
        Me.j03 = New System.Windows.Forms.CheckBox()
        Me.j01 = New System.Windows.Forms.CheckBox()
        Me.j02 = New System.Windows.Forms.CheckBox()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.i01 = New System.Windows.Forms.CheckBox()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.h01 = New System.Windows.Forms.CheckBox()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.g04 = New System.Windows.Forms.CheckBox()
        Me.g03 = New System.Windows.Forms.CheckBox()
        Me.g01 = New System.Windows.Forms.CheckBox()
        Me.g02 = New System.Windows.Forms.CheckBox()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.rep04 = New System.Windows.Forms.CheckBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.rep03 = New System.Windows.Forms.CheckBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.f31 = New System.Windows.Forms.CheckBox()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.f21 = New System.Windows.Forms.CheckBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.f11 = New System.Windows.Forms.CheckBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.f01 = New System.Windows.Forms.CheckBox()
        Me.u_level = New System.Windows.Forms.ComboBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.default_box = New System.Windows.Forms.ComboBox()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.reph_view = New System.Windows.Forms.CheckBox()
        Me.Button17 = New System.Windows.Forms.Button()
        Me.cost_view = New System.Windows.Forms.CheckBox()
        Me.view_user2 = New System.Windows.Forms.CheckBox()
        Me.h_aten = New System.Windows.Forms.CheckBox()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.ent_dell = New System.Windows.Forms.CheckBox()
        Me.ent_edit = New System.Windows.Forms.CheckBox()
        Me.ent_open = New System.Windows.Forms.CheckBox()
        Me.ent_add = New System.Windows.Forms.CheckBox()
        Me.ent_tas = New System.Windows.Forms.CheckBox()
        Me.Panel1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabPage8.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.TabPage6.SuspendLayout()
        Me.TabPage7.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(168, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.Panel1.Controls.Add(Me.hala2)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1142, 51)
        Me.Panel1.TabIndex = 19
        '
        'hala2
        '
        Me.hala2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.hala2.ForeColor = System.Drawing.Color.White
        Me.hala2.Location = New System.Drawing.Point(12, 9)
        Me.hala2.Name = "hala2"
        Me.hala2.Size = New System.Drawing.Size(133, 32)
        Me.hala2.TabIndex = 172
        Me.hala2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("justagain DIN", 21.0!)
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(878, 1)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(259, 61)
        Me.Label1.TabIndex = 87
        Me.Label1.Text = "صلاحيات المستخدمين"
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
        Me.ImageList1.Images.SetKeyName(20, "breakpoint_selection_delete.png")
        Me.ImageList1.Images.SetKeyName(21, "Shutdown-4823.png")
        Me.ImageList1.Images.SetKeyName(22, "gear.png")
        '
        'a3
        '
        Me.a3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.a3.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.a3.Location = New System.Drawing.Point(1065, 57)
        Me.a3.Name = "a3"
        Me.a3.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.a3.Size = New System.Drawing.Size(58, 24)
        Me.a3.TabIndex = 87
        Me.a3.Visible = False
        '
        'a01
        '
        Me.a01.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.a01.AutoSize = True
        Me.a01.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.a01.Location = New System.Drawing.Point(593, 19)
        Me.a01.Name = "a01"
        Me.a01.Size = New System.Drawing.Size(63, 21)
        Me.a01.TabIndex = 3
        Me.a01.Text = "تمكين"
        Me.a01.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.a01.UseVisualStyleBackColor = True
        '
        'stop1
        '
        Me.stop1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.stop1.AutoSize = True
        Me.stop1.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.stop1.Location = New System.Drawing.Point(987, 446)
        Me.stop1.Name = "stop1"
        Me.stop1.Size = New System.Drawing.Size(123, 21)
        Me.stop1.TabIndex = 1
        Me.stop1.Text = "إيقاف المستخدم"
        Me.stop1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.stop1.UseVisualStyleBackColor = True
        '
        'Label21
        '
        Me.Label21.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label21.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.Label21.Location = New System.Drawing.Point(22, 83)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(206, 17)
        Me.Label21.TabIndex = 89
        Me.Label21.Text = "اسم المستخدم"
        '
        'U_username
        '
        Me.U_username.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.U_username.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.U_username.Location = New System.Drawing.Point(20, 103)
        Me.U_username.Name = "U_username"
        Me.U_username.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.U_username.Size = New System.Drawing.Size(206, 24)
        Me.U_username.TabIndex = 0
        Me.U_username.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label2
        '
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.Label2.Location = New System.Drawing.Point(22, 129)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(206, 17)
        Me.Label2.TabIndex = 91
        Me.Label2.Text = "كلمة المرور"
        '
        'U_pasward
        '
        Me.U_pasward.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.U_pasward.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.U_pasward.Location = New System.Drawing.Point(20, 149)
        Me.U_pasward.Name = "U_pasward"
        Me.U_pasward.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.U_pasward.Size = New System.Drawing.Size(206, 24)
        Me.U_pasward.TabIndex = 1
        Me.U_pasward.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'oto
        '
        Me.oto.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.oto.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.oto.Location = New System.Drawing.Point(1001, 57)
        Me.oto.Name = "oto"
        Me.oto.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.oto.Size = New System.Drawing.Size(58, 24)
        Me.oto.TabIndex = 92
        Me.oto.Visible = False
        '
        'Button2
        '
        Me.Button2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button2.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.Button2.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.Button2.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button2.ImageIndex = 2
        Me.Button2.ImageList = Me.ImageList1
        Me.Button2.Location = New System.Drawing.Point(878, 493)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(113, 40)
        Me.Button2.TabIndex = 6
        Me.Button2.Text = "حفظ"
        Me.Button2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button1.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.Button1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.Button1.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button1.ImageIndex = 21
        Me.Button1.ImageList = Me.ImageList1
        Me.Button1.Location = New System.Drawing.Point(997, 493)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(113, 40)
        Me.Button1.TabIndex = 94
        Me.Button1.Text = "إغلاق"
        Me.Button1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button1.UseVisualStyleBackColor = True
        '
        'hala
        '
        Me.hala.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.hala.Location = New System.Drawing.Point(1149, 57)
        Me.hala.Name = "hala"
        Me.hala.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.hala.Size = New System.Drawing.Size(47, 24)
        Me.hala.TabIndex = 173
        Me.hala.Text = "new"
        Me.hala.Visible = False
        '
        'defult_store_Name
        '
        Me.defult_store_Name.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.defult_store_Name.BackColor = System.Drawing.SystemColors.Control
        Me.defult_store_Name.DisplayMember = "بدون"
        Me.defult_store_Name.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.defult_store_Name.FormattingEnabled = True
        Me.defult_store_Name.ItemHeight = 14
        Me.defult_store_Name.Location = New System.Drawing.Point(20, 337)
        Me.defult_store_Name.Name = "defult_store_Name"
        Me.defult_store_Name.Size = New System.Drawing.Size(206, 22)
        Me.defult_store_Name.TabIndex = 224
        Me.defult_store_Name.TabStop = False
        '
        'LabelControl1
        '
        Me.LabelControl1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl1.Location = New System.Drawing.Point(22, 320)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(115, 14)
        Me.LabelControl1.TabIndex = 223
        Me.LabelControl1.Text = "المخزن/الفرع الافتراضي"
        '
        'Label3
        '
        Me.Label3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.Label3.Location = New System.Drawing.Point(22, 269)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(206, 17)
        Me.Label3.TabIndex = 231
        Me.Label3.Text = "جوال"
        '
        'u_mobile
        '
        Me.u_mobile.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.u_mobile.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.u_mobile.Location = New System.Drawing.Point(20, 289)
        Me.u_mobile.Name = "u_mobile"
        Me.u_mobile.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.u_mobile.Size = New System.Drawing.Size(206, 24)
        Me.u_mobile.TabIndex = 4
        Me.u_mobile.Tag = ""
        Me.u_mobile.Text = "966"
        '
        'Label4
        '
        Me.Label4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.Label4.Location = New System.Drawing.Point(22, 223)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(206, 17)
        Me.Label4.TabIndex = 229
        Me.Label4.Text = "بريد إلكتروني"
        '
        'u_email
        '
        Me.u_email.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.u_email.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.u_email.Location = New System.Drawing.Point(20, 243)
        Me.u_email.Name = "u_email"
        Me.u_email.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.u_email.Size = New System.Drawing.Size(206, 24)
        Me.u_email.TabIndex = 3
        Me.u_email.Text = "@"
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage8)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.TabPage6)
        Me.TabControl1.Controls.Add(Me.TabPage7)
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.ItemSize = New System.Drawing.Size(134, 30)
        Me.TabControl1.Location = New System.Drawing.Point(273, 115)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.RightToLeftLayout = True
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(857, 314)
        Me.TabControl1.TabIndex = 233
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.yr_List)
        Me.TabPage1.Controls.Add(Me.yyr)
        Me.TabPage1.Controls.Add(Me.Button11)
        Me.TabPage1.Controls.Add(Me.Button13)
        Me.TabPage1.Controls.Add(Me.Label26)
        Me.TabPage1.Controls.Add(Me.Label20)
        Me.TabPage1.Controls.Add(Me.Label37)
        Me.TabPage1.Controls.Add(Me.a09)
        Me.TabPage1.Controls.Add(Me.Label13)
        Me.TabPage1.Controls.Add(Me.a08)
        Me.TabPage1.Controls.Add(Me.Label12)
        Me.TabPage1.Controls.Add(Me.a07)
        Me.TabPage1.Controls.Add(Me.Label11)
        Me.TabPage1.Controls.Add(Me.a06)
        Me.TabPage1.Controls.Add(Me.Label10)
        Me.TabPage1.Controls.Add(Me.a05)
        Me.TabPage1.Controls.Add(Me.Label9)
        Me.TabPage1.Controls.Add(Me.a04)
        Me.TabPage1.Controls.Add(Me.Label8)
        Me.TabPage1.Controls.Add(Me.a03)
        Me.TabPage1.Controls.Add(Me.Label6)
        Me.TabPage1.Controls.Add(Me.a02)
        Me.TabPage1.Controls.Add(Me.Label5)
        Me.TabPage1.Controls.Add(Me.a01)
        Me.TabPage1.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.TabPage1.Location = New System.Drawing.Point(4, 34)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(849, 276)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "إعدادات البرنامج الأساسية"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'yr_List
        '
        Me.yr_List.Font = New System.Drawing.Font("Tahoma", 13.0!)
        Me.yr_List.FormattingEnabled = True
        Me.yr_List.ItemHeight = 21
        Me.yr_List.Location = New System.Drawing.Point(417, 96)
        Me.yr_List.Name = "yr_List"
        Me.yr_List.Size = New System.Drawing.Size(148, 151)
        Me.yr_List.TabIndex = 235
        '
        'yyr
        '
        Me.yyr.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.yyr.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.yyr.Location = New System.Drawing.Point(328, 137)
        Me.yyr.Name = "yyr"
        Me.yyr.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.yyr.Size = New System.Drawing.Size(83, 22)
        Me.yyr.TabIndex = 233
        Me.yyr.Text = "0"
        Me.yyr.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Button11
        '
        Me.Button11.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button11.BackColor = System.Drawing.SystemColors.Control
        Me.Button11.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button11.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.Button11.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.Button11.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button11.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button11.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button11.ImageIndex = 4
        Me.Button11.ImageList = Me.ImageList1
        Me.Button11.Location = New System.Drawing.Point(328, 95)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(83, 34)
        Me.Button11.TabIndex = 231
        Me.Button11.Text = "إضافة"
        Me.Button11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button11.UseVisualStyleBackColor = False
        '
        'Button13
        '
        Me.Button13.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button13.BackColor = System.Drawing.SystemColors.Control
        Me.Button13.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button13.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.Button13.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.Button13.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button13.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button13.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button13.ImageIndex = 10
        Me.Button13.ImageList = Me.ImageList1
        Me.Button13.Location = New System.Drawing.Point(328, 211)
        Me.Button13.Name = "Button13"
        Me.Button13.Size = New System.Drawing.Size(83, 34)
        Me.Button13.TabIndex = 232
        Me.Button13.Text = "حذف"
        Me.Button13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button13.UseVisualStyleBackColor = False
        '
        'Label26
        '
        Me.Label26.BackColor = System.Drawing.Color.Transparent
        Me.Label26.Font = New System.Drawing.Font("justagain DIN", 10.0!)
        Me.Label26.ForeColor = System.Drawing.Color.DarkRed
        Me.Label26.Location = New System.Drawing.Point(328, 161)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(83, 44)
        Me.Label26.TabIndex = 234
        Me.Label26.Text = "اكتب في الحقل ثم إضافة"
        '
        'Label20
        '
        Me.Label20.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label20.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label20.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.Label20.Location = New System.Drawing.Point(328, 64)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(240, 27)
        Me.Label20.TabIndex = 128
        Me.Label20.Text = "السنوات المسموح العمل فيها"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label37
        '
        Me.Label37.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label37.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label37.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.Label37.Location = New System.Drawing.Point(413, 13)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(155, 27)
        Me.Label37.TabIndex = 127
        Me.Label37.Text = "المستخدمين والصلاحيات"
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'a09
        '
        Me.a09.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.a09.AutoSize = True
        Me.a09.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.a09.Location = New System.Drawing.Point(328, 19)
        Me.a09.Name = "a09"
        Me.a09.Size = New System.Drawing.Size(63, 21)
        Me.a09.TabIndex = 126
        Me.a09.Text = "تمكين"
        Me.a09.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.a09.UseVisualStyleBackColor = True
        '
        'Label13
        '
        Me.Label13.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label13.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label13.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.Label13.Location = New System.Drawing.Point(678, 223)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(155, 27)
        Me.Label13.TabIndex = 125
        Me.Label13.Text = "أدوات إدارية"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'a08
        '
        Me.a08.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.a08.AutoSize = True
        Me.a08.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.a08.Location = New System.Drawing.Point(593, 226)
        Me.a08.Name = "a08"
        Me.a08.Size = New System.Drawing.Size(63, 21)
        Me.a08.TabIndex = 122
        Me.a08.Text = "تمكين"
        Me.a08.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.a08.UseVisualStyleBackColor = True
        '
        'Label12
        '
        Me.Label12.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label12.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label12.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.Label12.Location = New System.Drawing.Point(678, 193)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(155, 27)
        Me.Label12.TabIndex = 120
        Me.Label12.Text = "أشكال ونماذج الفواتير"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'a07
        '
        Me.a07.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.a07.AutoSize = True
        Me.a07.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.a07.Location = New System.Drawing.Point(593, 199)
        Me.a07.Name = "a07"
        Me.a07.Size = New System.Drawing.Size(63, 21)
        Me.a07.TabIndex = 116
        Me.a07.Text = "تمكين"
        Me.a07.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.a07.UseVisualStyleBackColor = True
        '
        'Label11
        '
        Me.Label11.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label11.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label11.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.Label11.Location = New System.Drawing.Point(678, 163)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(155, 27)
        Me.Label11.TabIndex = 115
        Me.Label11.Text = "تصميم ملصقات الباركود"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'a06
        '
        Me.a06.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.a06.AutoSize = True
        Me.a06.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.a06.Location = New System.Drawing.Point(593, 169)
        Me.a06.Name = "a06"
        Me.a06.Size = New System.Drawing.Size(63, 21)
        Me.a06.TabIndex = 111
        Me.a06.Text = "تمكين"
        Me.a06.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.a06.UseVisualStyleBackColor = True
        '
        'Label10
        '
        Me.Label10.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label10.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label10.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.Label10.Location = New System.Drawing.Point(678, 133)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(155, 27)
        Me.Label10.TabIndex = 110
        Me.Label10.Text = "تكويد وحدات الأصناف"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'a05
        '
        Me.a05.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.a05.AutoSize = True
        Me.a05.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.a05.Location = New System.Drawing.Point(593, 139)
        Me.a05.Name = "a05"
        Me.a05.Size = New System.Drawing.Size(63, 21)
        Me.a05.TabIndex = 106
        Me.a05.Text = "تمكين"
        Me.a05.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.a05.UseVisualStyleBackColor = True
        '
        'Label9
        '
        Me.Label9.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label9.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label9.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.Label9.Location = New System.Drawing.Point(678, 103)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(155, 27)
        Me.Label9.TabIndex = 105
        Me.Label9.Text = "تكويد المخازن والفروع"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'a04
        '
        Me.a04.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.a04.AutoSize = True
        Me.a04.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.a04.Location = New System.Drawing.Point(593, 109)
        Me.a04.Name = "a04"
        Me.a04.Size = New System.Drawing.Size(63, 21)
        Me.a04.TabIndex = 101
        Me.a04.Text = "تمكين"
        Me.a04.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.a04.UseVisualStyleBackColor = True
        '
        'Label8
        '
        Me.Label8.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label8.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label8.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.Label8.Location = New System.Drawing.Point(678, 73)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(155, 27)
        Me.Label8.TabIndex = 100
        Me.Label8.Text = "تكويد الخزائن والبنوك"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'a03
        '
        Me.a03.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.a03.AutoSize = True
        Me.a03.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.a03.Location = New System.Drawing.Point(593, 79)
        Me.a03.Name = "a03"
        Me.a03.Size = New System.Drawing.Size(63, 21)
        Me.a03.TabIndex = 96
        Me.a03.Text = "تمكين"
        Me.a03.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.a03.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label6.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.Label6.Location = New System.Drawing.Point(678, 43)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(155, 27)
        Me.Label6.TabIndex = 95
        Me.Label6.Text = "إعدادات الفواتير"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'a02
        '
        Me.a02.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.a02.AutoSize = True
        Me.a02.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.a02.Location = New System.Drawing.Point(593, 49)
        Me.a02.Name = "a02"
        Me.a02.Size = New System.Drawing.Size(63, 21)
        Me.a02.TabIndex = 91
        Me.a02.Text = "تمكين"
        Me.a02.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.a02.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label5.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.Label5.Location = New System.Drawing.Point(678, 13)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(155, 27)
        Me.Label5.TabIndex = 90
        Me.Label5.Text = "إعدادات البرنامج الأساسية"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.Label39)
        Me.TabPage2.Controls.Add(Me.b09)
        Me.TabPage2.Controls.Add(Me.Label38)
        Me.TabPage2.Controls.Add(Me.b08)
        Me.TabPage2.Controls.Add(Me.Label16)
        Me.TabPage2.Controls.Add(Me.b07)
        Me.TabPage2.Controls.Add(Me.Label7)
        Me.TabPage2.Controls.Add(Me.b06)
        Me.TabPage2.Controls.Add(Me.Label15)
        Me.TabPage2.Controls.Add(Me.b05)
        Me.TabPage2.Controls.Add(Me.Label14)
        Me.TabPage2.Controls.Add(Me.b04)
        Me.TabPage2.Controls.Add(Me.b03)
        Me.TabPage2.Controls.Add(Me.b01)
        Me.TabPage2.Controls.Add(Me.b02)
        Me.TabPage2.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.TabPage2.Location = New System.Drawing.Point(4, 34)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(849, 276)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "البضاعة والمخزون"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'Label39
        '
        Me.Label39.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label39.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label39.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.Label39.Location = New System.Drawing.Point(667, 184)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(155, 27)
        Me.Label39.TabIndex = 108
        Me.Label39.Text = "طباعة ملصقات الباركود"
        Me.Label39.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'b09
        '
        Me.b09.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.b09.AutoSize = True
        Me.b09.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.b09.Location = New System.Drawing.Point(564, 190)
        Me.b09.Name = "b09"
        Me.b09.Size = New System.Drawing.Size(81, 21)
        Me.b09.TabIndex = 107
        Me.b09.Text = "استعراض"
        Me.b09.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.b09.UseVisualStyleBackColor = True
        '
        'Label38
        '
        Me.Label38.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label38.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label38.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.Label38.Location = New System.Drawing.Point(667, 151)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(155, 27)
        Me.Label38.TabIndex = 106
        Me.Label38.Text = "تعديل أسعار البيع لمجموعة"
        Me.Label38.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'b08
        '
        Me.b08.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.b08.AutoSize = True
        Me.b08.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.b08.Location = New System.Drawing.Point(564, 157)
        Me.b08.Name = "b08"
        Me.b08.Size = New System.Drawing.Size(81, 21)
        Me.b08.TabIndex = 105
        Me.b08.Text = "استعراض"
        Me.b08.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.b08.UseVisualStyleBackColor = True
        '
        'Label16
        '
        Me.Label16.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label16.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label16.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.Label16.Location = New System.Drawing.Point(667, 120)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(155, 27)
        Me.Label16.TabIndex = 104
        Me.Label16.Text = "حركة مخزن"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'b07
        '
        Me.b07.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.b07.AutoSize = True
        Me.b07.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.b07.Location = New System.Drawing.Point(564, 126)
        Me.b07.Name = "b07"
        Me.b07.Size = New System.Drawing.Size(81, 21)
        Me.b07.TabIndex = 103
        Me.b07.Text = "استعراض"
        Me.b07.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.b07.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label7.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.Label7.Location = New System.Drawing.Point(667, 90)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(155, 27)
        Me.Label7.TabIndex = 102
        Me.Label7.Text = "بضاعة مخزن"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'b06
        '
        Me.b06.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.b06.AutoSize = True
        Me.b06.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.b06.Location = New System.Drawing.Point(564, 96)
        Me.b06.Name = "b06"
        Me.b06.Size = New System.Drawing.Size(81, 21)
        Me.b06.TabIndex = 101
        Me.b06.Text = "استعراض"
        Me.b06.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.b06.UseVisualStyleBackColor = True
        '
        'Label15
        '
        Me.Label15.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label15.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label15.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.Label15.Location = New System.Drawing.Point(667, 54)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(155, 27)
        Me.Label15.TabIndex = 100
        Me.Label15.Text = "حركة صنف"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'b05
        '
        Me.b05.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.b05.AutoSize = True
        Me.b05.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.b05.Location = New System.Drawing.Point(564, 60)
        Me.b05.Name = "b05"
        Me.b05.Size = New System.Drawing.Size(81, 21)
        Me.b05.TabIndex = 96
        Me.b05.Text = "استعراض"
        Me.b05.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.b05.UseVisualStyleBackColor = True
        '
        'Label14
        '
        Me.Label14.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label14.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label14.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.Label14.Location = New System.Drawing.Point(667, 21)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(155, 27)
        Me.Label14.TabIndex = 95
        Me.Label14.Text = "الأصناف -البضاعة"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'b04
        '
        Me.b04.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.b04.AutoSize = True
        Me.b04.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.b04.Location = New System.Drawing.Point(335, 27)
        Me.b04.Name = "b04"
        Me.b04.Size = New System.Drawing.Size(56, 21)
        Me.b04.TabIndex = 94
        Me.b04.Text = "حذف"
        Me.b04.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.b04.UseVisualStyleBackColor = True
        '
        'b03
        '
        Me.b03.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.b03.AutoSize = True
        Me.b03.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.b03.Location = New System.Drawing.Point(409, 27)
        Me.b03.Name = "b03"
        Me.b03.Size = New System.Drawing.Size(60, 21)
        Me.b03.TabIndex = 93
        Me.b03.Text = "تعديل"
        Me.b03.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.b03.UseVisualStyleBackColor = True
        '
        'b01
        '
        Me.b01.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.b01.AutoSize = True
        Me.b01.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.b01.Location = New System.Drawing.Point(564, 27)
        Me.b01.Name = "b01"
        Me.b01.Size = New System.Drawing.Size(81, 21)
        Me.b01.TabIndex = 91
        Me.b01.Text = "استعراض"
        Me.b01.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.b01.UseVisualStyleBackColor = True
        '
        'b02
        '
        Me.b02.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.b02.AutoSize = True
        Me.b02.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.b02.Location = New System.Drawing.Point(487, 27)
        Me.b02.Name = "b02"
        Me.b02.Size = New System.Drawing.Size(59, 21)
        Me.b02.TabIndex = 92
        Me.b02.Text = "إضافة"
        Me.b02.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.b02.UseVisualStyleBackColor = True
        '
        'TabPage8
        '
        Me.TabPage8.Controls.Add(Me.Label48)
        Me.TabPage8.Controls.Add(Me.c05)
        Me.TabPage8.Controls.Add(Me.Label49)
        Me.TabPage8.Controls.Add(Me.c04)
        Me.TabPage8.Controls.Add(Me.c03)
        Me.TabPage8.Controls.Add(Me.c01)
        Me.TabPage8.Controls.Add(Me.c02)
        Me.TabPage8.Location = New System.Drawing.Point(4, 34)
        Me.TabPage8.Name = "TabPage8"
        Me.TabPage8.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage8.Size = New System.Drawing.Size(849, 276)
        Me.TabPage8.TabIndex = 7
        Me.TabPage8.Text = "العملاء والموردون"
        Me.TabPage8.UseVisualStyleBackColor = True
        '
        'Label48
        '
        Me.Label48.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label48.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label48.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.Label48.Location = New System.Drawing.Point(674, 58)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(155, 27)
        Me.Label48.TabIndex = 107
        Me.Label48.Text = "تقرير كشف الحساب"
        Me.Label48.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'c05
        '
        Me.c05.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.c05.AutoSize = True
        Me.c05.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.c05.Location = New System.Drawing.Point(571, 64)
        Me.c05.Name = "c05"
        Me.c05.Size = New System.Drawing.Size(81, 21)
        Me.c05.TabIndex = 106
        Me.c05.Text = "استعراض"
        Me.c05.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.c05.UseVisualStyleBackColor = True
        '
        'Label49
        '
        Me.Label49.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label49.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label49.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.Label49.Location = New System.Drawing.Point(674, 25)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(155, 27)
        Me.Label49.TabIndex = 105
        Me.Label49.Text = "عملاء-موردون-مناديب بيع"
        Me.Label49.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'c04
        '
        Me.c04.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.c04.AutoSize = True
        Me.c04.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.c04.Location = New System.Drawing.Point(342, 31)
        Me.c04.Name = "c04"
        Me.c04.Size = New System.Drawing.Size(56, 21)
        Me.c04.TabIndex = 104
        Me.c04.Text = "حذف"
        Me.c04.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.c04.UseVisualStyleBackColor = True
        '
        'c03
        '
        Me.c03.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.c03.AutoSize = True
        Me.c03.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.c03.Location = New System.Drawing.Point(416, 31)
        Me.c03.Name = "c03"
        Me.c03.Size = New System.Drawing.Size(60, 21)
        Me.c03.TabIndex = 103
        Me.c03.Text = "تعديل"
        Me.c03.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.c03.UseVisualStyleBackColor = True
        '
        'c01
        '
        Me.c01.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.c01.AutoSize = True
        Me.c01.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.c01.Location = New System.Drawing.Point(571, 31)
        Me.c01.Name = "c01"
        Me.c01.Size = New System.Drawing.Size(81, 21)
        Me.c01.TabIndex = 101
        Me.c01.Text = "استعراض"
        Me.c01.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.c01.UseVisualStyleBackColor = True
        '
        'c02
        '
        Me.c02.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.c02.AutoSize = True
        Me.c02.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.c02.Location = New System.Drawing.Point(494, 31)
        Me.c02.Name = "c02"
        Me.c02.Size = New System.Drawing.Size(59, 21)
        Me.c02.TabIndex = 102
        Me.c02.Text = "إضافة"
        Me.c02.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.c02.UseVisualStyleBackColor = True
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.Label53)
        Me.TabPage3.Controls.Add(Me.s32)
        Me.TabPage3.Controls.Add(Me.s31)
        Me.TabPage3.Controls.Add(Me.s29)
        Me.TabPage3.Controls.Add(Me.s30)
        Me.TabPage3.Controls.Add(Me.Label52)
        Me.TabPage3.Controls.Add(Me.s28)
        Me.TabPage3.Controls.Add(Me.s27)
        Me.TabPage3.Controls.Add(Me.s25)
        Me.TabPage3.Controls.Add(Me.s26)
        Me.TabPage3.Controls.Add(Me.Label51)
        Me.TabPage3.Controls.Add(Me.s24)
        Me.TabPage3.Controls.Add(Me.s23)
        Me.TabPage3.Controls.Add(Me.s21)
        Me.TabPage3.Controls.Add(Me.s22)
        Me.TabPage3.Controls.Add(Me.Label50)
        Me.TabPage3.Controls.Add(Me.s20)
        Me.TabPage3.Controls.Add(Me.s19)
        Me.TabPage3.Controls.Add(Me.s17)
        Me.TabPage3.Controls.Add(Me.s18)
        Me.TabPage3.Controls.Add(Me.Label25)
        Me.TabPage3.Controls.Add(Me.s16)
        Me.TabPage3.Controls.Add(Me.s15)
        Me.TabPage3.Controls.Add(Me.s13)
        Me.TabPage3.Controls.Add(Me.s14)
        Me.TabPage3.Controls.Add(Me.Label24)
        Me.TabPage3.Controls.Add(Me.s12)
        Me.TabPage3.Controls.Add(Me.s11)
        Me.TabPage3.Controls.Add(Me.s09)
        Me.TabPage3.Controls.Add(Me.s10)
        Me.TabPage3.Controls.Add(Me.Label23)
        Me.TabPage3.Controls.Add(Me.s08)
        Me.TabPage3.Controls.Add(Me.s07)
        Me.TabPage3.Controls.Add(Me.s05)
        Me.TabPage3.Controls.Add(Me.s06)
        Me.TabPage3.Controls.Add(Me.Label22)
        Me.TabPage3.Controls.Add(Me.s04)
        Me.TabPage3.Controls.Add(Me.s03)
        Me.TabPage3.Controls.Add(Me.s01)
        Me.TabPage3.Controls.Add(Me.s02)
        Me.TabPage3.Location = New System.Drawing.Point(4, 34)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(849, 276)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "الفواتير - المرتجع-الجرد"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'Label53
        '
        Me.Label53.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label53.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label53.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.Label53.Location = New System.Drawing.Point(674, 233)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(155, 27)
        Me.Label53.TabIndex = 135
        Me.Label53.Text = "تسوية بضاعة"
        Me.Label53.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        's32
        '
        Me.s32.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.s32.AutoSize = True
        Me.s32.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.s32.Location = New System.Drawing.Point(342, 239)
        Me.s32.Name = "s32"
        Me.s32.Size = New System.Drawing.Size(56, 21)
        Me.s32.TabIndex = 134
        Me.s32.Text = "حذف"
        Me.s32.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.s32.UseVisualStyleBackColor = True
        '
        's31
        '
        Me.s31.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.s31.AutoSize = True
        Me.s31.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.s31.Location = New System.Drawing.Point(416, 239)
        Me.s31.Name = "s31"
        Me.s31.Size = New System.Drawing.Size(60, 21)
        Me.s31.TabIndex = 133
        Me.s31.Text = "تعديل"
        Me.s31.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.s31.UseVisualStyleBackColor = True
        '
        's29
        '
        Me.s29.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.s29.AutoSize = True
        Me.s29.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.s29.Location = New System.Drawing.Point(571, 239)
        Me.s29.Name = "s29"
        Me.s29.Size = New System.Drawing.Size(81, 21)
        Me.s29.TabIndex = 131
        Me.s29.Text = "استعراض"
        Me.s29.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.s29.UseVisualStyleBackColor = True
        '
        's30
        '
        Me.s30.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.s30.AutoSize = True
        Me.s30.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.s30.Location = New System.Drawing.Point(494, 239)
        Me.s30.Name = "s30"
        Me.s30.Size = New System.Drawing.Size(59, 21)
        Me.s30.TabIndex = 132
        Me.s30.Text = "إضافة"
        Me.s30.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.s30.UseVisualStyleBackColor = True
        '
        'Label52
        '
        Me.Label52.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label52.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label52.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.Label52.Location = New System.Drawing.Point(674, 202)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(155, 27)
        Me.Label52.TabIndex = 130
        Me.Label52.Text = "تحويل من مخزن لأخر"
        Me.Label52.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        's28
        '
        Me.s28.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.s28.AutoSize = True
        Me.s28.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.s28.Location = New System.Drawing.Point(342, 208)
        Me.s28.Name = "s28"
        Me.s28.Size = New System.Drawing.Size(56, 21)
        Me.s28.TabIndex = 129
        Me.s28.Text = "حذف"
        Me.s28.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.s28.UseVisualStyleBackColor = True
        '
        's27
        '
        Me.s27.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.s27.AutoSize = True
        Me.s27.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.s27.Location = New System.Drawing.Point(416, 208)
        Me.s27.Name = "s27"
        Me.s27.Size = New System.Drawing.Size(60, 21)
        Me.s27.TabIndex = 128
        Me.s27.Text = "تعديل"
        Me.s27.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.s27.UseVisualStyleBackColor = True
        '
        's25
        '
        Me.s25.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.s25.AutoSize = True
        Me.s25.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.s25.Location = New System.Drawing.Point(571, 208)
        Me.s25.Name = "s25"
        Me.s25.Size = New System.Drawing.Size(81, 21)
        Me.s25.TabIndex = 126
        Me.s25.Text = "استعراض"
        Me.s25.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.s25.UseVisualStyleBackColor = True
        '
        's26
        '
        Me.s26.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.s26.AutoSize = True
        Me.s26.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.s26.Location = New System.Drawing.Point(494, 208)
        Me.s26.Name = "s26"
        Me.s26.Size = New System.Drawing.Size(59, 21)
        Me.s26.TabIndex = 127
        Me.s26.Text = "إضافة"
        Me.s26.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.s26.UseVisualStyleBackColor = True
        '
        'Label51
        '
        Me.Label51.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label51.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label51.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.Label51.Location = New System.Drawing.Point(674, 171)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(155, 27)
        Me.Label51.TabIndex = 125
        Me.Label51.Text = "الجرد"
        Me.Label51.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        's24
        '
        Me.s24.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.s24.AutoSize = True
        Me.s24.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.s24.Location = New System.Drawing.Point(342, 177)
        Me.s24.Name = "s24"
        Me.s24.Size = New System.Drawing.Size(56, 21)
        Me.s24.TabIndex = 124
        Me.s24.Text = "حذف"
        Me.s24.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.s24.UseVisualStyleBackColor = True
        '
        's23
        '
        Me.s23.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.s23.AutoSize = True
        Me.s23.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.s23.Location = New System.Drawing.Point(416, 177)
        Me.s23.Name = "s23"
        Me.s23.Size = New System.Drawing.Size(60, 21)
        Me.s23.TabIndex = 123
        Me.s23.Text = "تعديل"
        Me.s23.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.s23.UseVisualStyleBackColor = True
        '
        's21
        '
        Me.s21.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.s21.AutoSize = True
        Me.s21.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.s21.Location = New System.Drawing.Point(571, 177)
        Me.s21.Name = "s21"
        Me.s21.Size = New System.Drawing.Size(81, 21)
        Me.s21.TabIndex = 121
        Me.s21.Text = "استعراض"
        Me.s21.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.s21.UseVisualStyleBackColor = True
        '
        's22
        '
        Me.s22.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.s22.AutoSize = True
        Me.s22.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.s22.Location = New System.Drawing.Point(494, 177)
        Me.s22.Name = "s22"
        Me.s22.Size = New System.Drawing.Size(59, 21)
        Me.s22.TabIndex = 122
        Me.s22.Text = "إضافة"
        Me.s22.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.s22.UseVisualStyleBackColor = True
        '
        'Label50
        '
        Me.Label50.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label50.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label50.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.Label50.Location = New System.Drawing.Point(674, 140)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(155, 27)
        Me.Label50.TabIndex = 120
        Me.Label50.Text = "عروض الأسعار"
        Me.Label50.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        's20
        '
        Me.s20.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.s20.AutoSize = True
        Me.s20.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.s20.Location = New System.Drawing.Point(342, 146)
        Me.s20.Name = "s20"
        Me.s20.Size = New System.Drawing.Size(56, 21)
        Me.s20.TabIndex = 119
        Me.s20.Text = "حذف"
        Me.s20.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.s20.UseVisualStyleBackColor = True
        '
        's19
        '
        Me.s19.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.s19.AutoSize = True
        Me.s19.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.s19.Location = New System.Drawing.Point(416, 146)
        Me.s19.Name = "s19"
        Me.s19.Size = New System.Drawing.Size(60, 21)
        Me.s19.TabIndex = 118
        Me.s19.Text = "تعديل"
        Me.s19.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.s19.UseVisualStyleBackColor = True
        '
        's17
        '
        Me.s17.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.s17.AutoSize = True
        Me.s17.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.s17.Location = New System.Drawing.Point(571, 146)
        Me.s17.Name = "s17"
        Me.s17.Size = New System.Drawing.Size(81, 21)
        Me.s17.TabIndex = 116
        Me.s17.Text = "استعراض"
        Me.s17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.s17.UseVisualStyleBackColor = True
        '
        's18
        '
        Me.s18.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.s18.AutoSize = True
        Me.s18.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.s18.Location = New System.Drawing.Point(494, 146)
        Me.s18.Name = "s18"
        Me.s18.Size = New System.Drawing.Size(59, 21)
        Me.s18.TabIndex = 117
        Me.s18.Text = "إضافة"
        Me.s18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.s18.UseVisualStyleBackColor = True
        '
        'Label25
        '
        Me.Label25.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label25.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label25.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.Label25.Location = New System.Drawing.Point(674, 109)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(155, 27)
        Me.Label25.TabIndex = 115
        Me.Label25.Text = "مرتجع المشتريات"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        's16
        '
        Me.s16.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.s16.AutoSize = True
        Me.s16.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.s16.Location = New System.Drawing.Point(342, 115)
        Me.s16.Name = "s16"
        Me.s16.Size = New System.Drawing.Size(56, 21)
        Me.s16.TabIndex = 114
        Me.s16.Text = "حذف"
        Me.s16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.s16.UseVisualStyleBackColor = True
        '
        's15
        '
        Me.s15.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.s15.AutoSize = True
        Me.s15.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.s15.Location = New System.Drawing.Point(416, 115)
        Me.s15.Name = "s15"
        Me.s15.Size = New System.Drawing.Size(60, 21)
        Me.s15.TabIndex = 113
        Me.s15.Text = "تعديل"
        Me.s15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.s15.UseVisualStyleBackColor = True
        '
        's13
        '
        Me.s13.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.s13.AutoSize = True
        Me.s13.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.s13.Location = New System.Drawing.Point(571, 115)
        Me.s13.Name = "s13"
        Me.s13.Size = New System.Drawing.Size(81, 21)
        Me.s13.TabIndex = 111
        Me.s13.Text = "استعراض"
        Me.s13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.s13.UseVisualStyleBackColor = True
        '
        's14
        '
        Me.s14.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.s14.AutoSize = True
        Me.s14.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.s14.Location = New System.Drawing.Point(494, 115)
        Me.s14.Name = "s14"
        Me.s14.Size = New System.Drawing.Size(59, 21)
        Me.s14.TabIndex = 112
        Me.s14.Text = "إضافة"
        Me.s14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.s14.UseVisualStyleBackColor = True
        '
        'Label24
        '
        Me.Label24.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label24.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label24.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.Label24.Location = New System.Drawing.Point(674, 78)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(155, 27)
        Me.Label24.TabIndex = 110
        Me.Label24.Text = "المشتريات"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        's12
        '
        Me.s12.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.s12.AutoSize = True
        Me.s12.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.s12.Location = New System.Drawing.Point(342, 84)
        Me.s12.Name = "s12"
        Me.s12.Size = New System.Drawing.Size(56, 21)
        Me.s12.TabIndex = 109
        Me.s12.Text = "حذف"
        Me.s12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.s12.UseVisualStyleBackColor = True
        '
        's11
        '
        Me.s11.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.s11.AutoSize = True
        Me.s11.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.s11.Location = New System.Drawing.Point(416, 84)
        Me.s11.Name = "s11"
        Me.s11.Size = New System.Drawing.Size(60, 21)
        Me.s11.TabIndex = 108
        Me.s11.Text = "تعديل"
        Me.s11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.s11.UseVisualStyleBackColor = True
        '
        's09
        '
        Me.s09.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.s09.AutoSize = True
        Me.s09.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.s09.Location = New System.Drawing.Point(571, 84)
        Me.s09.Name = "s09"
        Me.s09.Size = New System.Drawing.Size(81, 21)
        Me.s09.TabIndex = 106
        Me.s09.Text = "استعراض"
        Me.s09.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.s09.UseVisualStyleBackColor = True
        '
        's10
        '
        Me.s10.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.s10.AutoSize = True
        Me.s10.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.s10.Location = New System.Drawing.Point(494, 84)
        Me.s10.Name = "s10"
        Me.s10.Size = New System.Drawing.Size(59, 21)
        Me.s10.TabIndex = 107
        Me.s10.Text = "إضافة"
        Me.s10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.s10.UseVisualStyleBackColor = True
        '
        'Label23
        '
        Me.Label23.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label23.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label23.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.Label23.Location = New System.Drawing.Point(674, 47)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(155, 27)
        Me.Label23.TabIndex = 105
        Me.Label23.Text = "مرتجع المبيعات"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        's08
        '
        Me.s08.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.s08.AutoSize = True
        Me.s08.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.s08.Location = New System.Drawing.Point(342, 53)
        Me.s08.Name = "s08"
        Me.s08.Size = New System.Drawing.Size(56, 21)
        Me.s08.TabIndex = 104
        Me.s08.Text = "حذف"
        Me.s08.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.s08.UseVisualStyleBackColor = True
        '
        's07
        '
        Me.s07.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.s07.AutoSize = True
        Me.s07.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.s07.Location = New System.Drawing.Point(416, 53)
        Me.s07.Name = "s07"
        Me.s07.Size = New System.Drawing.Size(60, 21)
        Me.s07.TabIndex = 103
        Me.s07.Text = "تعديل"
        Me.s07.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.s07.UseVisualStyleBackColor = True
        '
        's05
        '
        Me.s05.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.s05.AutoSize = True
        Me.s05.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.s05.Location = New System.Drawing.Point(571, 53)
        Me.s05.Name = "s05"
        Me.s05.Size = New System.Drawing.Size(81, 21)
        Me.s05.TabIndex = 101
        Me.s05.Text = "استعراض"
        Me.s05.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.s05.UseVisualStyleBackColor = True
        '
        's06
        '
        Me.s06.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.s06.AutoSize = True
        Me.s06.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.s06.Location = New System.Drawing.Point(494, 53)
        Me.s06.Name = "s06"
        Me.s06.Size = New System.Drawing.Size(59, 21)
        Me.s06.TabIndex = 102
        Me.s06.Text = "إضافة"
        Me.s06.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.s06.UseVisualStyleBackColor = True
        '
        'Label22
        '
        Me.Label22.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label22.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label22.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.Label22.Location = New System.Drawing.Point(674, 16)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(155, 27)
        Me.Label22.TabIndex = 100
        Me.Label22.Text = "المبيعات"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        's04
        '
        Me.s04.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.s04.AutoSize = True
        Me.s04.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.s04.Location = New System.Drawing.Point(342, 22)
        Me.s04.Name = "s04"
        Me.s04.Size = New System.Drawing.Size(56, 21)
        Me.s04.TabIndex = 99
        Me.s04.Text = "حذف"
        Me.s04.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.s04.UseVisualStyleBackColor = True
        '
        's03
        '
        Me.s03.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.s03.AutoSize = True
        Me.s03.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.s03.Location = New System.Drawing.Point(416, 22)
        Me.s03.Name = "s03"
        Me.s03.Size = New System.Drawing.Size(60, 21)
        Me.s03.TabIndex = 98
        Me.s03.Text = "تعديل"
        Me.s03.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.s03.UseVisualStyleBackColor = True
        '
        's01
        '
        Me.s01.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.s01.AutoSize = True
        Me.s01.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.s01.Location = New System.Drawing.Point(571, 22)
        Me.s01.Name = "s01"
        Me.s01.Size = New System.Drawing.Size(81, 21)
        Me.s01.TabIndex = 96
        Me.s01.Text = "استعراض"
        Me.s01.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.s01.UseVisualStyleBackColor = True
        '
        's02
        '
        Me.s02.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.s02.AutoSize = True
        Me.s02.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.s02.Location = New System.Drawing.Point(494, 22)
        Me.s02.Name = "s02"
        Me.s02.Size = New System.Drawing.Size(59, 21)
        Me.s02.TabIndex = 97
        Me.s02.Text = "إضافة"
        Me.s02.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.s02.UseVisualStyleBackColor = True
        '
        'TabPage6
        '
        Me.TabPage6.Controls.Add(Me.Label19)
        Me.TabPage6.Controls.Add(Me.d51)
        Me.TabPage6.Controls.Add(Me.Label30)
        Me.TabPage6.Controls.Add(Me.d41)
        Me.TabPage6.Controls.Add(Me.Label33)
        Me.TabPage6.Controls.Add(Me.d33)
        Me.TabPage6.Controls.Add(Me.d32)
        Me.TabPage6.Controls.Add(Me.d31)
        Me.TabPage6.Controls.Add(Me.Label34)
        Me.TabPage6.Controls.Add(Me.d23)
        Me.TabPage6.Controls.Add(Me.d22)
        Me.TabPage6.Controls.Add(Me.d21)
        Me.TabPage6.Controls.Add(Me.Label35)
        Me.TabPage6.Controls.Add(Me.d13)
        Me.TabPage6.Controls.Add(Me.d12)
        Me.TabPage6.Controls.Add(Me.d11)
        Me.TabPage6.Controls.Add(Me.Label36)
        Me.TabPage6.Controls.Add(Me.d01)
        Me.TabPage6.Location = New System.Drawing.Point(4, 34)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage6.Size = New System.Drawing.Size(849, 276)
        Me.TabPage6.TabIndex = 5
        Me.TabPage6.Text = "الخزينة والصناديق"
        Me.TabPage6.UseVisualStyleBackColor = True
        '
        'Label19
        '
        Me.Label19.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label19.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label19.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.Label19.Location = New System.Drawing.Point(672, 174)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(155, 27)
        Me.Label19.TabIndex = 155
        Me.Label19.Text = "تحليل المقبوضات"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'd51
        '
        Me.d51.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.d51.AutoSize = True
        Me.d51.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.d51.Location = New System.Drawing.Point(569, 180)
        Me.d51.Name = "d51"
        Me.d51.Size = New System.Drawing.Size(81, 21)
        Me.d51.TabIndex = 151
        Me.d51.Text = "استعراض"
        Me.d51.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.d51.UseVisualStyleBackColor = True
        '
        'Label30
        '
        Me.Label30.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label30.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label30.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.Label30.Location = New System.Drawing.Point(672, 144)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(155, 27)
        Me.Label30.TabIndex = 150
        Me.Label30.Text = "تحليل المصروفات"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'd41
        '
        Me.d41.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.d41.AutoSize = True
        Me.d41.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.d41.Location = New System.Drawing.Point(569, 150)
        Me.d41.Name = "d41"
        Me.d41.Size = New System.Drawing.Size(81, 21)
        Me.d41.TabIndex = 146
        Me.d41.Text = "استعراض"
        Me.d41.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.d41.UseVisualStyleBackColor = True
        '
        'Label33
        '
        Me.Label33.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label33.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label33.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.Label33.Location = New System.Drawing.Point(672, 114)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(155, 27)
        Me.Label33.TabIndex = 145
        Me.Label33.Text = "التحويل بين الصناديق"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'd33
        '
        Me.d33.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.d33.AutoSize = True
        Me.d33.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.d33.Location = New System.Drawing.Point(439, 120)
        Me.d33.Name = "d33"
        Me.d33.Size = New System.Drawing.Size(56, 21)
        Me.d33.TabIndex = 144
        Me.d33.Text = "حذف"
        Me.d33.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.d33.UseVisualStyleBackColor = True
        '
        'd32
        '
        Me.d32.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.d32.AutoSize = True
        Me.d32.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.d32.Location = New System.Drawing.Point(513, 120)
        Me.d32.Name = "d32"
        Me.d32.Size = New System.Drawing.Size(60, 21)
        Me.d32.TabIndex = 143
        Me.d32.Text = "تعديل"
        Me.d32.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.d32.UseVisualStyleBackColor = True
        '
        'd31
        '
        Me.d31.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.d31.AutoSize = True
        Me.d31.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.d31.Location = New System.Drawing.Point(591, 120)
        Me.d31.Name = "d31"
        Me.d31.Size = New System.Drawing.Size(59, 21)
        Me.d31.TabIndex = 142
        Me.d31.Text = "إضافة"
        Me.d31.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.d31.UseVisualStyleBackColor = True
        '
        'Label34
        '
        Me.Label34.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label34.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label34.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.Label34.Location = New System.Drawing.Point(672, 84)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(155, 27)
        Me.Label34.TabIndex = 140
        Me.Label34.Text = "سندات الصرف"
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'd23
        '
        Me.d23.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.d23.AutoSize = True
        Me.d23.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.d23.Location = New System.Drawing.Point(439, 90)
        Me.d23.Name = "d23"
        Me.d23.Size = New System.Drawing.Size(56, 21)
        Me.d23.TabIndex = 139
        Me.d23.Text = "حذف"
        Me.d23.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.d23.UseVisualStyleBackColor = True
        '
        'd22
        '
        Me.d22.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.d22.AutoSize = True
        Me.d22.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.d22.Location = New System.Drawing.Point(513, 90)
        Me.d22.Name = "d22"
        Me.d22.Size = New System.Drawing.Size(60, 21)
        Me.d22.TabIndex = 138
        Me.d22.Text = "تعديل"
        Me.d22.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.d22.UseVisualStyleBackColor = True
        '
        'd21
        '
        Me.d21.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.d21.AutoSize = True
        Me.d21.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.d21.Location = New System.Drawing.Point(591, 90)
        Me.d21.Name = "d21"
        Me.d21.Size = New System.Drawing.Size(59, 21)
        Me.d21.TabIndex = 137
        Me.d21.Text = "إضافة"
        Me.d21.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.d21.UseVisualStyleBackColor = True
        '
        'Label35
        '
        Me.Label35.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label35.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label35.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.Label35.Location = New System.Drawing.Point(672, 54)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(155, 27)
        Me.Label35.TabIndex = 135
        Me.Label35.Text = "سندات القبض"
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'd13
        '
        Me.d13.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.d13.AutoSize = True
        Me.d13.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.d13.Location = New System.Drawing.Point(439, 60)
        Me.d13.Name = "d13"
        Me.d13.Size = New System.Drawing.Size(56, 21)
        Me.d13.TabIndex = 134
        Me.d13.Text = "حذف"
        Me.d13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.d13.UseVisualStyleBackColor = True
        '
        'd12
        '
        Me.d12.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.d12.AutoSize = True
        Me.d12.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.d12.Location = New System.Drawing.Point(513, 60)
        Me.d12.Name = "d12"
        Me.d12.Size = New System.Drawing.Size(60, 21)
        Me.d12.TabIndex = 133
        Me.d12.Text = "تعديل"
        Me.d12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.d12.UseVisualStyleBackColor = True
        '
        'd11
        '
        Me.d11.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.d11.AutoSize = True
        Me.d11.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.d11.Location = New System.Drawing.Point(591, 60)
        Me.d11.Name = "d11"
        Me.d11.Size = New System.Drawing.Size(59, 21)
        Me.d11.TabIndex = 132
        Me.d11.Text = "إضافة"
        Me.d11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.d11.UseVisualStyleBackColor = True
        '
        'Label36
        '
        Me.Label36.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label36.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label36.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.Label36.Location = New System.Drawing.Point(672, 24)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(155, 27)
        Me.Label36.TabIndex = 130
        Me.Label36.Text = "حركة الخزينة"
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'd01
        '
        Me.d01.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.d01.AutoSize = True
        Me.d01.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.d01.Location = New System.Drawing.Point(569, 30)
        Me.d01.Name = "d01"
        Me.d01.Size = New System.Drawing.Size(81, 21)
        Me.d01.TabIndex = 126
        Me.d01.Text = "استعراض"
        Me.d01.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.d01.UseVisualStyleBackColor = True
        '
        'TabPage7
        '
        Me.TabPage7.Controls.Add(Me.tar)
        Me.TabPage7.Controls.Add(Me.Label45)
        Me.TabPage7.Controls.Add(Me.k01)
        Me.TabPage7.Controls.Add(Me.Label44)
        Me.TabPage7.Controls.Add(Me.j04)
        Me.TabPage7.Controls.Add(Me.j03)
        Me.TabPage7.Controls.Add(Me.j01)
        Me.TabPage7.Controls.Add(Me.j02)
        Me.TabPage7.Controls.Add(Me.Label43)
        Me.TabPage7.Controls.Add(Me.i01)
        Me.TabPage7.Controls.Add(Me.Label42)
        Me.TabPage7.Controls.Add(Me.h01)
        Me.TabPage7.Controls.Add(Me.Label41)
        Me.TabPage7.Controls.Add(Me.g04)
        Me.TabPage7.Controls.Add(Me.g03)
        Me.TabPage7.Controls.Add(Me.g01)
        Me.TabPage7.Controls.Add(Me.g02)
        Me.TabPage7.Location = New System.Drawing.Point(4, 34)
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage7.Size = New System.Drawing.Size(849, 276)
        Me.TabPage7.TabIndex = 6
        Me.TabPage7.Text = "دليل الحسابات"
        Me.TabPage7.UseVisualStyleBackColor = True
        '
        'tar
        '
        Me.tar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tar.AutoSize = True
        Me.tar.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.tar.Location = New System.Drawing.Point(196, 128)
        Me.tar.Name = "tar"
        Me.tar.Size = New System.Drawing.Size(136, 21)
        Me.tar.TabIndex = 116
        Me.tar.Text = "ترحيل من السندات"
        Me.tar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.tar.UseVisualStyleBackColor = True
        '
        'Label45
        '
        Me.Label45.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label45.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label45.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.Label45.Location = New System.Drawing.Point(683, 157)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(155, 27)
        Me.Label45.TabIndex = 111
        Me.Label45.Text = "القوائم المالية"
        Me.Label45.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'k01
        '
        Me.k01.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.k01.AutoSize = True
        Me.k01.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.k01.Location = New System.Drawing.Point(580, 163)
        Me.k01.Name = "k01"
        Me.k01.Size = New System.Drawing.Size(81, 21)
        Me.k01.TabIndex = 110
        Me.k01.Text = "استعراض"
        Me.k01.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.k01.UseVisualStyleBackColor = True
        '
        'Label44
        '
        Me.Label44.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label44.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label44.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.Label44.Location = New System.Drawing.Point(683, 124)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(155, 27)
        Me.Label44.TabIndex = 109
        Me.Label44.Text = "قيود اليومية"
        Me.Label44.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'j04
        '
        Me.j04.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.j04.AutoSize = True
        Me.j04.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.j04.Location = New System.Drawing.Point(351, 130)
        Me.j04.Name = "j04"
        Me.j04.Size = New System.Drawing.Size(56, 21)
        Me.j04.TabIndex = 108
        Me.j04.Text = "حذف"
        Me.j04.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.j04.UseVisualStyleBackColor = True
        '
        'j03
        '
        Me.j03.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.j03.AutoSize = True
        Me.j03.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.j03.Location = New System.Drawing.Point(425, 130)
        Me.j03.Name = "j03"
        Me.j03.Size = New System.Drawing.Size(60, 21)
        Me.j03.TabIndex = 107
        Me.j03.Text = "تعديل"
        Me.j03.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.j03.UseVisualStyleBackColor = True
        '
        'j01
        '
        Me.j01.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.j01.AutoSize = True
        Me.j01.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.j01.Location = New System.Drawing.Point(580, 130)
        Me.j01.Name = "j01"
        Me.j01.Size = New System.Drawing.Size(81, 21)
        Me.j01.TabIndex = 105
        Me.j01.Text = "استعراض"
        Me.j01.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.j01.UseVisualStyleBackColor = True
        '
        'j02
        '
        Me.j02.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.j02.AutoSize = True
        Me.j02.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.j02.Location = New System.Drawing.Point(503, 130)
        Me.j02.Name = "j02"
        Me.j02.Size = New System.Drawing.Size(59, 21)
        Me.j02.TabIndex = 106
        Me.j02.Text = "إضافة"
        Me.j02.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.j02.UseVisualStyleBackColor = True
        '
        'Label43
        '
        Me.Label43.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label43.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label43.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.Label43.Location = New System.Drawing.Point(683, 94)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(155, 27)
        Me.Label43.TabIndex = 104
        Me.Label43.Text = "حسابات الإيضاحات"
        Me.Label43.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'i01
        '
        Me.i01.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.i01.AutoSize = True
        Me.i01.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.i01.Location = New System.Drawing.Point(425, 100)
        Me.i01.Name = "i01"
        Me.i01.Size = New System.Drawing.Size(60, 21)
        Me.i01.TabIndex = 103
        Me.i01.Text = "تعديل"
        Me.i01.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.i01.UseVisualStyleBackColor = True
        '
        'Label42
        '
        Me.Label42.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label42.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label42.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.Label42.Location = New System.Drawing.Point(683, 60)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(155, 27)
        Me.Label42.TabIndex = 102
        Me.Label42.Text = "مستويات الحسابات"
        Me.Label42.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'h01
        '
        Me.h01.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.h01.AutoSize = True
        Me.h01.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.h01.Location = New System.Drawing.Point(425, 66)
        Me.h01.Name = "h01"
        Me.h01.Size = New System.Drawing.Size(60, 21)
        Me.h01.TabIndex = 101
        Me.h01.Text = "تعديل"
        Me.h01.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.h01.UseVisualStyleBackColor = True
        '
        'Label41
        '
        Me.Label41.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label41.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label41.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.Label41.Location = New System.Drawing.Point(683, 26)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(155, 27)
        Me.Label41.TabIndex = 100
        Me.Label41.Text = "دليل الحسابات"
        Me.Label41.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'g04
        '
        Me.g04.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.g04.AutoSize = True
        Me.g04.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.g04.Location = New System.Drawing.Point(351, 32)
        Me.g04.Name = "g04"
        Me.g04.Size = New System.Drawing.Size(56, 21)
        Me.g04.TabIndex = 99
        Me.g04.Text = "حذف"
        Me.g04.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.g04.UseVisualStyleBackColor = True
        '
        'g03
        '
        Me.g03.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.g03.AutoSize = True
        Me.g03.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.g03.Location = New System.Drawing.Point(425, 32)
        Me.g03.Name = "g03"
        Me.g03.Size = New System.Drawing.Size(60, 21)
        Me.g03.TabIndex = 98
        Me.g03.Text = "تعديل"
        Me.g03.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.g03.UseVisualStyleBackColor = True
        '
        'g01
        '
        Me.g01.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.g01.AutoSize = True
        Me.g01.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.g01.Location = New System.Drawing.Point(580, 32)
        Me.g01.Name = "g01"
        Me.g01.Size = New System.Drawing.Size(81, 21)
        Me.g01.TabIndex = 96
        Me.g01.Text = "استعراض"
        Me.g01.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.g01.UseVisualStyleBackColor = True
        '
        'g02
        '
        Me.g02.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.g02.AutoSize = True
        Me.g02.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.g02.Location = New System.Drawing.Point(503, 32)
        Me.g02.Name = "g02"
        Me.g02.Size = New System.Drawing.Size(59, 21)
        Me.g02.TabIndex = 97
        Me.g02.Text = "إضافة"
        Me.g02.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.g02.UseVisualStyleBackColor = True
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.Label28)
        Me.TabPage5.Controls.Add(Me.rep04)
        Me.TabPage5.Controls.Add(Me.Label27)
        Me.TabPage5.Controls.Add(Me.rep03)
        Me.TabPage5.Controls.Add(Me.Label18)
        Me.TabPage5.Controls.Add(Me.f31)
        Me.TabPage5.Controls.Add(Me.Label40)
        Me.TabPage5.Controls.Add(Me.f21)
        Me.TabPage5.Controls.Add(Me.Label31)
        Me.TabPage5.Controls.Add(Me.f11)
        Me.TabPage5.Controls.Add(Me.Label32)
        Me.TabPage5.Controls.Add(Me.f01)
        Me.TabPage5.Location = New System.Drawing.Point(4, 34)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Size = New System.Drawing.Size(849, 276)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "التقارير الإضافية"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'Label28
        '
        Me.Label28.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label28.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label28.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.Label28.Location = New System.Drawing.Point(675, 188)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(155, 27)
        Me.Label28.TabIndex = 183
        Me.Label28.Text = "كشف مديونيات الموردين"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'rep04
        '
        Me.rep04.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rep04.AutoSize = True
        Me.rep04.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.rep04.Location = New System.Drawing.Point(572, 194)
        Me.rep04.Name = "rep04"
        Me.rep04.Size = New System.Drawing.Size(81, 21)
        Me.rep04.TabIndex = 182
        Me.rep04.Text = "استعراض"
        Me.rep04.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.rep04.UseVisualStyleBackColor = True
        '
        'Label27
        '
        Me.Label27.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label27.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label27.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.Label27.Location = New System.Drawing.Point(675, 158)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(155, 27)
        Me.Label27.TabIndex = 181
        Me.Label27.Text = "كشف مديونيات العملاء"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'rep03
        '
        Me.rep03.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rep03.AutoSize = True
        Me.rep03.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.rep03.Location = New System.Drawing.Point(572, 164)
        Me.rep03.Name = "rep03"
        Me.rep03.Size = New System.Drawing.Size(81, 21)
        Me.rep03.TabIndex = 180
        Me.rep03.Text = "استعراض"
        Me.rep03.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.rep03.UseVisualStyleBackColor = True
        '
        'Label18
        '
        Me.Label18.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label18.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label18.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.Label18.Location = New System.Drawing.Point(675, 126)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(155, 27)
        Me.Label18.TabIndex = 179
        Me.Label18.Text = "تحليل الضريبة"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'f31
        '
        Me.f31.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.f31.AutoSize = True
        Me.f31.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.f31.Location = New System.Drawing.Point(572, 132)
        Me.f31.Name = "f31"
        Me.f31.Size = New System.Drawing.Size(81, 21)
        Me.f31.TabIndex = 178
        Me.f31.Text = "استعراض"
        Me.f31.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.f31.UseVisualStyleBackColor = True
        '
        'Label40
        '
        Me.Label40.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label40.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label40.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.Label40.Location = New System.Drawing.Point(675, 95)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(155, 27)
        Me.Label40.TabIndex = 177
        Me.Label40.Text = "تحليل المشتريات"
        Me.Label40.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'f21
        '
        Me.f21.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.f21.AutoSize = True
        Me.f21.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.f21.Location = New System.Drawing.Point(572, 101)
        Me.f21.Name = "f21"
        Me.f21.Size = New System.Drawing.Size(81, 21)
        Me.f21.TabIndex = 176
        Me.f21.Text = "استعراض"
        Me.f21.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.f21.UseVisualStyleBackColor = True
        '
        'Label31
        '
        Me.Label31.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label31.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label31.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.Label31.Location = New System.Drawing.Point(675, 65)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(155, 27)
        Me.Label31.TabIndex = 175
        Me.Label31.Text = "تحليل المبيعات"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'f11
        '
        Me.f11.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.f11.AutoSize = True
        Me.f11.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.f11.Location = New System.Drawing.Point(572, 71)
        Me.f11.Name = "f11"
        Me.f11.Size = New System.Drawing.Size(81, 21)
        Me.f11.TabIndex = 171
        Me.f11.Text = "استعراض"
        Me.f11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.f11.UseVisualStyleBackColor = True
        '
        'Label32
        '
        Me.Label32.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label32.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label32.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.Label32.Location = New System.Drawing.Point(675, 35)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(155, 27)
        Me.Label32.TabIndex = 170
        Me.Label32.Text = "الحركة اليومية"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'f01
        '
        Me.f01.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.f01.AutoSize = True
        Me.f01.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.f01.Location = New System.Drawing.Point(572, 41)
        Me.f01.Name = "f01"
        Me.f01.Size = New System.Drawing.Size(81, 21)
        Me.f01.TabIndex = 166
        Me.f01.Text = "استعراض"
        Me.f01.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.f01.UseVisualStyleBackColor = True
        '
        'u_level
        '
        Me.u_level.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.u_level.BackColor = System.Drawing.SystemColors.Control
        Me.u_level.DisplayMember = "بدون"
        Me.u_level.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.u_level.FormattingEnabled = True
        Me.u_level.ItemHeight = 16
        Me.u_level.Items.AddRange(New Object() {"مستخدم", "مسؤول"})
        Me.u_level.Location = New System.Drawing.Point(20, 197)
        Me.u_level.Name = "u_level"
        Me.u_level.Size = New System.Drawing.Size(206, 24)
        Me.u_level.TabIndex = 2
        Me.u_level.TabStop = False
        '
        'Label17
        '
        Me.Label17.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label17.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.Label17.Location = New System.Drawing.Point(22, 177)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(116, 17)
        Me.Label17.TabIndex = 235
        Me.Label17.Text = "المستودى الإدارية"
        '
        'default_box
        '
        Me.default_box.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.default_box.BackColor = System.Drawing.SystemColors.Control
        Me.default_box.DisplayMember = "بدون"
        Me.default_box.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.default_box.FormattingEnabled = True
        Me.default_box.ItemHeight = 14
        Me.default_box.Location = New System.Drawing.Point(20, 383)
        Me.default_box.Name = "default_box"
        Me.default_box.Size = New System.Drawing.Size(206, 22)
        Me.default_box.TabIndex = 238
        Me.default_box.TabStop = False
        '
        'LabelControl2
        '
        Me.LabelControl2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.LabelControl2.Appearance.Options.UseFont = True
        Me.LabelControl2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl2.Location = New System.Drawing.Point(22, 366)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(150, 14)
        Me.LabelControl2.TabIndex = 237
        Me.LabelControl2.Text = "الصندوق الافتراضي للمستخدم"
        '
        'reph_view
        '
        Me.reph_view.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.reph_view.AutoSize = True
        Me.reph_view.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.reph_view.Location = New System.Drawing.Point(273, 432)
        Me.reph_view.Name = "reph_view"
        Me.reph_view.Size = New System.Drawing.Size(122, 21)
        Me.reph_view.TabIndex = 239
        Me.reph_view.Text = "إظهار حقول الربح"
        Me.reph_view.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.reph_view.UseVisualStyleBackColor = True
        '
        'Button17
        '
        Me.Button17.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button17.BackColor = System.Drawing.SystemColors.Control
        Me.Button17.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button17.Enabled = False
        Me.Button17.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.Button17.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button17.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.Button17.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button17.ImageIndex = 22
        Me.Button17.ImageList = Me.ImageList1
        Me.Button17.Location = New System.Drawing.Point(20, 495)
        Me.Button17.Name = "Button17"
        Me.Button17.Size = New System.Drawing.Size(206, 39)
        Me.Button17.TabIndex = 240
        Me.Button17.Text = "صلاحيات أخرى للفواتير"
        Me.Button17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button17.UseVisualStyleBackColor = False
        '
        'cost_view
        '
        Me.cost_view.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cost_view.AutoSize = True
        Me.cost_view.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.cost_view.Location = New System.Drawing.Point(273, 458)
        Me.cost_view.Name = "cost_view"
        Me.cost_view.Size = New System.Drawing.Size(134, 21)
        Me.cost_view.TabIndex = 241
        Me.cost_view.Text = "إظهار حقول التكلفة"
        Me.cost_view.UseVisualStyleBackColor = True
        '
        'view_user2
        '
        Me.view_user2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.view_user2.AutoSize = True
        Me.view_user2.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.view_user2.Location = New System.Drawing.Point(273, 484)
        Me.view_user2.Name = "view_user2"
        Me.view_user2.Size = New System.Drawing.Size(281, 21)
        Me.view_user2.TabIndex = 242
        Me.view_user2.Text = "السماح بتغيير الإعدادات الإضافية للمستخدم"
        Me.view_user2.UseVisualStyleBackColor = True
        '
        'h_aten
        '
        Me.h_aten.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.h_aten.AutoSize = True
        Me.h_aten.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.h_aten.Location = New System.Drawing.Point(273, 508)
        Me.h_aten.Name = "h_aten"
        Me.h_aten.Size = New System.Drawing.Size(417, 21)
        Me.h_aten.TabIndex = 243
        Me.h_aten.Text = "إظهار إشعارات التنبيه ( القيود ، اصناف تحت التصريف ، الإنتاج الفوري )"
        Me.h_aten.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.h_aten.UseVisualStyleBackColor = True
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.ent_tas)
        Me.TabPage4.Controls.Add(Me.Label29)
        Me.TabPage4.Controls.Add(Me.ent_dell)
        Me.TabPage4.Controls.Add(Me.ent_edit)
        Me.TabPage4.Controls.Add(Me.ent_open)
        Me.TabPage4.Controls.Add(Me.ent_add)
        Me.TabPage4.Location = New System.Drawing.Point(4, 34)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(849, 276)
        Me.TabPage4.TabIndex = 8
        Me.TabPage4.Text = "أوامر الإنتاج"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'Label29
        '
        Me.Label29.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label29.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label29.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.Label29.Location = New System.Drawing.Point(675, 42)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(155, 27)
        Me.Label29.TabIndex = 105
        Me.Label29.Text = "أمر إنتاج"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ent_dell
        '
        Me.ent_dell.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ent_dell.AutoSize = True
        Me.ent_dell.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.ent_dell.Location = New System.Drawing.Point(343, 48)
        Me.ent_dell.Name = "ent_dell"
        Me.ent_dell.Size = New System.Drawing.Size(56, 21)
        Me.ent_dell.TabIndex = 104
        Me.ent_dell.Text = "حذف"
        Me.ent_dell.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ent_dell.UseVisualStyleBackColor = True
        '
        'ent_edit
        '
        Me.ent_edit.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ent_edit.AutoSize = True
        Me.ent_edit.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.ent_edit.Location = New System.Drawing.Point(417, 48)
        Me.ent_edit.Name = "ent_edit"
        Me.ent_edit.Size = New System.Drawing.Size(60, 21)
        Me.ent_edit.TabIndex = 103
        Me.ent_edit.Text = "تعديل"
        Me.ent_edit.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ent_edit.UseVisualStyleBackColor = True
        '
        'ent_open
        '
        Me.ent_open.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ent_open.AutoSize = True
        Me.ent_open.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.ent_open.Location = New System.Drawing.Point(572, 48)
        Me.ent_open.Name = "ent_open"
        Me.ent_open.Size = New System.Drawing.Size(81, 21)
        Me.ent_open.TabIndex = 101
        Me.ent_open.Text = "استعراض"
        Me.ent_open.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ent_open.UseVisualStyleBackColor = True
        '
        'ent_add
        '
        Me.ent_add.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ent_add.AutoSize = True
        Me.ent_add.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.ent_add.Location = New System.Drawing.Point(495, 48)
        Me.ent_add.Name = "ent_add"
        Me.ent_add.Size = New System.Drawing.Size(59, 21)
        Me.ent_add.TabIndex = 102
        Me.ent_add.Text = "إضافة"
        Me.ent_add.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ent_add.UseVisualStyleBackColor = True
        '
        'ent_tas
        '
        Me.ent_tas.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ent_tas.AutoSize = True
        Me.ent_tas.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.ent_tas.Location = New System.Drawing.Point(506, 75)
        Me.ent_tas.Name = "ent_tas"
        Me.ent_tas.Size = New System.Drawing.Size(146, 21)
        Me.ent_tas.TabIndex = 106
        Me.ent_tas.Text = "معالجة الأوامر الفورية"
        Me.ent_tas.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ent_tas.UseVisualStyleBackColor = True
        '
        'userscontrol
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(1142, 547)
        Me.Controls.Add(Me.h_aten)
        Me.Controls.Add(Me.view_user2)
        Me.Controls.Add(Me.cost_view)
        Me.Controls.Add(Me.Button17)
        Me.Controls.Add(Me.reph_view)
        Me.Controls.Add(Me.default_box)
        Me.Controls.Add(Me.LabelControl2)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.u_level)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.u_mobile)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.u_email)
        Me.Controls.Add(Me.defult_store_Name)
        Me.Controls.Add(Me.LabelControl1)
        Me.Controls.Add(Me.hala)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.oto)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.U_pasward)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.U_username)
        Me.Controls.Add(Me.a3)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.stop1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "userscontrol"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.RightToLeftLayout = True
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "صلاحيات المستخدمين"
        Me.Panel1.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.TabPage8.ResumeLayout(False)
        Me.TabPage8.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.TabPage6.ResumeLayout(False)
        Me.TabPage6.PerformLayout()
        Me.TabPage7.ResumeLayout(False)
        Me.TabPage7.PerformLayout()
        Me.TabPage5.ResumeLayout(False)
        Me.TabPage5.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
