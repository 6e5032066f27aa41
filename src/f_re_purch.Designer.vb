Partial Class f_re_purch
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(f_re_purch))
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.k_n_nom = New DevExpress.XtraEditors.TextEdit()
        Me.ChkB1 = New DevExpress.XtraEditors.CheckButton()
        Me.countt = New DevExpress.XtraEditors.TextEdit()
        Me.sale_p = New DevExpress.XtraEditors.TextEdit()
        Me.ac_name0 = New System.Windows.Forms.TextBox()
        Me.fs_memo = New System.Windows.Forms.TextBox()
        Me.fs_ref = New System.Windows.Forms.TextBox()
        Me.ac_code0 = New System.Windows.Forms.TextBox()
        Me.fs_pmethod = New DevExpress.XtraEditors.RadioGroup()
        Me.ImageList2 = New System.Windows.Forms.ImageList(Me.components)
        Me.TextEdit7 = New DevExpress.XtraEditors.TextEdit()
        Me.fs_code = New DevExpress.XtraEditors.TextEdit()
        Me.TextEdit8 = New DevExpress.XtraEditors.TextEdit()
        Me.TotalAmount = New DevExpress.XtraEditors.TextEdit()
        Me.s_date = New DevExpress.XtraEditors.DateEdit()
        Me.DateEdit2 = New DevExpress.XtraEditors.DateEdit()
        Me.s_time = New DevExpress.XtraEditors.TimeEdit()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.f_hala = New System.Windows.Forms.ComboBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.mandop = New System.Windows.Forms.ComboBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.box_name = New System.Windows.Forms.ComboBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.stor_name = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Button11 = New System.Windows.Forms.Button()
        Me.Button10 = New System.Windows.Forms.Button()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.fs_khasm_p = New System.Windows.Forms.TextBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Button13 = New System.Windows.Forms.Button()
        Me.ac_tax = New System.Windows.Forms.CheckBox()
        Me.k_tax = New System.Windows.Forms.CheckBox()
        Me.k_tax_valu = New System.Windows.Forms.TextBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.But7 = New System.Windows.Forms.Button()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.k_n_nom0 = New System.Windows.Forms.TextBox()
        Me.k_unit_name0 = New System.Windows.Forms.TextBox()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.fs_baki = New System.Windows.Forms.TextBox()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.fs_madfo = New System.Windows.Forms.TextBox()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.fs_safi_a = New System.Windows.Forms.TextBox()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.f_tax = New System.Windows.Forms.TextBox()
        Me.lf_tax = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.fs_total = New System.Windows.Forms.TextBox()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.fs_khasm_c = New DevExpress.XtraEditors.TextEdit()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.fs_safi = New System.Windows.Forms.TextBox()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.fs_reph = New System.Windows.Forms.TextBox()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.TextEdit1 = New DevExpress.XtraEditors.TextEdit()
        Me.back = New System.Windows.Forms.TextBox()
        Me.pcash = New System.Windows.Forms.TextBox()
        Me.resale = New System.Windows.Forms.TextBox()
        Me.net = New System.Windows.Forms.TextBox()
        Me.cash = New System.Windows.Forms.TextBox()
        Me.date_mod = New System.Windows.Forms.TextBox()
        Me.user_mod = New System.Windows.Forms.TextBox()
        Me.date_add = New System.Windows.Forms.TextBox()
        Me.user_add = New System.Windows.Forms.TextBox()
        Me.tot0 = New System.Windows.Forms.TextBox()
        Me.hala = New System.Windows.Forms.TextBox()
        Me.hala2 = New System.Windows.Forms.Label()
        Me.k_khasm0_c = New System.Windows.Forms.TextBox()
        Me.k_khasm0 = New System.Windows.Forms.TextBox()
        Me.k_name0 = New System.Windows.Forms.TextBox()
        Me.unit_count = New DevExpress.XtraEditors.TextEdit()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Button15 = New System.Windows.Forms.Button()
        Me.Button14 = New System.Windows.Forms.Button()
        Me.Button12 = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TextEdit9 = New DevExpress.XtraEditors.TextEdit()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Split1 = New System.Windows.Forms.SplitContainer()
        Me.dg = New System.Windows.Forms.DataGridView()
        Me.s = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.sf_k_code = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.sf_k_name = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.sf_k_unit_name = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.sf_raseed = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.sf_count = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.sf_sale = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.sf_b_total = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.sf_khasm_p = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.sf_khasm_c = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.sf_a_total = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.sf_tax = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.sf_total = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.sf_cost = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.sf_reph = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.serials = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.shohna = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.tot = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.fs_code1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.oto_sf = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.setu = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.model = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.edit = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.wasf = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.id_ky1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.fs_tak = New System.Windows.Forms.TextBox()
        Me.btuch20 = New System.Windows.Forms.Button()
        Me.btuch19 = New System.Windows.Forms.Button()
        Me.btuch11 = New System.Windows.Forms.Button()
        Me.btuch12 = New System.Windows.Forms.Button()
        Me.btuch13 = New System.Windows.Forms.Button()
        Me.btuch14 = New System.Windows.Forms.Button()
        Me.btuch15 = New System.Windows.Forms.Button()
        Me.btuch16 = New System.Windows.Forms.Button()
        Me.btuch17 = New System.Windows.Forms.Button()
        Me.btuch18 = New System.Windows.Forms.Button()
        Me.btuch10 = New System.Windows.Forms.Button()
        Me.btuch9 = New System.Windows.Forms.Button()
        Me.btuch1 = New System.Windows.Forms.Button()
        Me.btuch2 = New System.Windows.Forms.Button()
        Me.btuch3 = New System.Windows.Forms.Button()
        Me.btuch4 = New System.Windows.Forms.Button()
        Me.btuch5 = New System.Windows.Forms.Button()
        Me.btuch6 = New System.Windows.Forms.Button()
        Me.btuch7 = New System.Windows.Forms.Button()
        Me.btuch8 = New System.Windows.Forms.Button()
        Me.Pic1 = New System.Windows.Forms.PictureBox()
        Me.oto = New System.Windows.Forms.TextBox()
        Me.id_ky = New System.Windows.Forms.TextBox()
        CType(Me.k_n_nom.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.countt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sale_p.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fs_pmethod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit7.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fs_code.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit8.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TotalAmount.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.s_date.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.s_date.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateEdit2.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateEdit2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.s_time.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel5.SuspendLayout()
        CType(Me.fs_khasm_c.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel6.SuspendLayout()
        CType(Me.TextEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.unit_count.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit9.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Split1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Split1.Panel1.SuspendLayout()
        Me.Split1.Panel2.SuspendLayout()
        Me.Split1.SuspendLayout()
        CType(Me.dg, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pic1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "arrow_turn_right.png")
        Me.ImageList1.Images.SetKeyName(1, "arrow_left.png")
        Me.ImageList1.Images.SetKeyName(2, "bullet_arrow_right.png")
        Me.ImageList1.Images.SetKeyName(3, "add2.png")
        Me.ImageList1.Images.SetKeyName(4, "tick.png")
        Me.ImageList1.Images.SetKeyName(5, "printer.png")
        Me.ImageList1.Images.SetKeyName(6, "delete2.png")
        Me.ImageList1.Images.SetKeyName(7, "barcode.png")
        Me.ImageList1.Images.SetKeyName(8, "tag_blue_edit.png")
        Me.ImageList1.Images.SetKeyName(9, "hand_property.png")
        Me.ImageList1.Images.SetKeyName(10, "Shutdown-48.png")
        Me.ImageList1.Images.SetKeyName(11, "Shutdown-482.png")
        Me.ImageList1.Images.SetKeyName(12, "row_add_before.png")
        Me.ImageList1.Images.SetKeyName(13, "Save as-100.png")
        Me.ImageList1.Images.SetKeyName(14, "skins.png")
        Me.ImageList1.Images.SetKeyName(15, "Refund-48.png")
        Me.ImageList1.Images.SetKeyName(16, "Banknotes-48.png")
        Me.ImageList1.Images.SetKeyName(17, "Extras-1-(52).png")
        Me.ImageList1.Images.SetKeyName(18, "gear.png")
        Me.ImageList1.Images.SetKeyName(19, "icons8-Cash in Hand-50.png")
        Me.ImageList1.Images.SetKeyName(20, "emotion_grin.png")
        Me.ImageList1.Images.SetKeyName(21, "icons8-Receive Cash-64.png")
        '
        'k_n_nom
        '
        Me.k_n_nom.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.k_n_nom.EditValue = ""
        Me.k_n_nom.EnterMoveNextControl = True
        Me.k_n_nom.Location = New System.Drawing.Point(839, 94)
        Me.k_n_nom.Name = "k_n_nom"
        Me.k_n_nom.Properties.Appearance.BackColor = System.Drawing.Color.SteelBlue
        Me.k_n_nom.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 20.0!)
        Me.k_n_nom.Properties.Appearance.ForeColor = System.Drawing.Color.White
        Me.k_n_nom.Properties.Appearance.Options.UseBackColor = True
        Me.k_n_nom.Properties.Appearance.Options.UseFont = True
        Me.k_n_nom.Properties.Appearance.Options.UseForeColor = True
        Me.k_n_nom.Properties.Appearance.Options.UseTextOptions = True
        Me.k_n_nom.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.k_n_nom.Properties.AutoHeight = False
        Me.k_n_nom.Size = New System.Drawing.Size(284, 43)
        Me.k_n_nom.TabIndex = 0
        '
        'ChkB1
        '
        Me.ChkB1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ChkB1.ImageIndex = 1
        Me.ChkB1.ImageList = Me.ImageList1
        Me.ChkB1.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.ChkB1.Location = New System.Drawing.Point(737, 94)
        Me.ChkB1.Name = "ChkB1"
        Me.ChkB1.Size = New System.Drawing.Size(48, 43)
        Me.ChkB1.TabIndex = 3
        Me.ChkB1.TabStop = False
        '
        'countt
        '
        Me.countt.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.countt.EditValue = "1"
        Me.countt.EnterMoveNextControl = True
        Me.countt.Location = New System.Drawing.Point(585, 94)
        Me.countt.Name = "countt"
        Me.countt.Properties.Appearance.BackColor = System.Drawing.Color.SteelBlue
        Me.countt.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 18.0!)
        Me.countt.Properties.Appearance.ForeColor = System.Drawing.Color.White
        Me.countt.Properties.Appearance.Options.UseBackColor = True
        Me.countt.Properties.Appearance.Options.UseFont = True
        Me.countt.Properties.Appearance.Options.UseForeColor = True
        Me.countt.Properties.Appearance.Options.UseTextOptions = True
        Me.countt.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.countt.Properties.AutoHeight = False
        Me.countt.Size = New System.Drawing.Size(72, 43)
        Me.countt.TabIndex = 1
        '
        'sale_p
        '
        Me.sale_p.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.sale_p.EditValue = "0"
        Me.sale_p.EnterMoveNextControl = True
        Me.sale_p.Location = New System.Drawing.Point(485, 94)
        Me.sale_p.Name = "sale_p"
        Me.sale_p.Properties.Appearance.BackColor = System.Drawing.Color.SteelBlue
        Me.sale_p.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 18.0!)
        Me.sale_p.Properties.Appearance.ForeColor = System.Drawing.Color.White
        Me.sale_p.Properties.Appearance.Options.UseBackColor = True
        Me.sale_p.Properties.Appearance.Options.UseFont = True
        Me.sale_p.Properties.Appearance.Options.UseForeColor = True
        Me.sale_p.Properties.Appearance.Options.UseTextOptions = True
        Me.sale_p.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.sale_p.Properties.AutoHeight = False
        Me.sale_p.Size = New System.Drawing.Size(95, 43)
        Me.sale_p.TabIndex = 2
        '
        'ac_name0
        '
        Me.ac_name0.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ac_name0.BackColor = System.Drawing.SystemColors.Control
        Me.ac_name0.Enabled = False
        Me.ac_name0.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.ac_name0.Location = New System.Drawing.Point(822, 11)
        Me.ac_name0.Name = "ac_name0"
        Me.ac_name0.Size = New System.Drawing.Size(248, 24)
        Me.ac_name0.TabIndex = 7
        Me.ac_name0.TabStop = False
        '
        'fs_memo
        '
        Me.fs_memo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.fs_memo.BackColor = System.Drawing.SystemColors.Control
        Me.fs_memo.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.fs_memo.Location = New System.Drawing.Point(747, 41)
        Me.fs_memo.Name = "fs_memo"
        Me.fs_memo.Size = New System.Drawing.Size(323, 24)
        Me.fs_memo.TabIndex = 8
        Me.fs_memo.TabStop = False
        '
        'fs_ref
        '
        Me.fs_ref.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.fs_ref.BackColor = System.Drawing.SystemColors.Control
        Me.fs_ref.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.fs_ref.Location = New System.Drawing.Point(565, 41)
        Me.fs_ref.Name = "fs_ref"
        Me.fs_ref.Size = New System.Drawing.Size(128, 24)
        Me.fs_ref.TabIndex = 9
        Me.fs_ref.TabStop = False
        '
        'ac_code0
        '
        Me.ac_code0.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ac_code0.BackColor = System.Drawing.SystemColors.Control
        Me.ac_code0.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ac_code0.Enabled = False
        Me.ac_code0.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.ac_code0.Location = New System.Drawing.Point(698, 11)
        Me.ac_code0.Multiline = True
        Me.ac_code0.Name = "ac_code0"
        Me.ac_code0.Size = New System.Drawing.Size(80, 24)
        Me.ac_code0.TabIndex = 10
        Me.ac_code0.TabStop = False
        '
        'fs_pmethod
        '
        Me.fs_pmethod.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.fs_pmethod.EditValue = "نقدي"
        Me.fs_pmethod.Location = New System.Drawing.Point(565, 11)
        Me.fs_pmethod.Name = "fs_pmethod"
        Me.fs_pmethod.Properties.Appearance.BackColor = System.Drawing.SystemColors.Control
        Me.fs_pmethod.Properties.Appearance.Options.UseBackColor = True
        Me.fs_pmethod.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.fs_pmethod.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem("آجل", "آجل"), New DevExpress.XtraEditors.Controls.RadioGroupItem("نقدي", "نقدي")})
        Me.fs_pmethod.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.fs_pmethod.Size = New System.Drawing.Size(127, 24)
        Me.fs_pmethod.TabIndex = 12
        Me.fs_pmethod.TabStop = False
        '
        'ImageList2
        '
        Me.ImageList2.ImageStream = CType(resources.GetObject("ImageList2.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList2.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList2.Images.SetKeyName(0, "Pin-50.png")
        Me.ImageList2.Images.SetKeyName(1, "Pin Filled-50.png")
        '
        'TextEdit7
        '
        Me.TextEdit7.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextEdit7.EditValue = ""
        Me.TextEdit7.Location = New System.Drawing.Point(209, 8)
        Me.TextEdit7.Name = "TextEdit7"
        Me.TextEdit7.Properties.Appearance.BackColor = System.Drawing.Color.SteelBlue
        Me.TextEdit7.Properties.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextEdit7.Properties.Appearance.ForeColor = System.Drawing.Color.Black
        Me.TextEdit7.Properties.Appearance.Options.UseBackColor = True
        Me.TextEdit7.Properties.Appearance.Options.UseFont = True
        Me.TextEdit7.Properties.Appearance.Options.UseForeColor = True
        Me.TextEdit7.Properties.Appearance.Options.UseTextOptions = True
        Me.TextEdit7.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.TextEdit7.Properties.AutoHeight = False
        Me.TextEdit7.Size = New System.Drawing.Size(203, 129)
        Me.TextEdit7.TabIndex = 17
        Me.TextEdit7.TabStop = False
        '
        'fs_code
        '
        Me.fs_code.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.fs_code.EditValue = " "
        Me.fs_code.Enabled = False
        Me.fs_code.Location = New System.Drawing.Point(215, 14)
        Me.fs_code.Name = "fs_code"
        Me.fs_code.Properties.Appearance.BackColor = System.Drawing.Color.SkyBlue
        Me.fs_code.Properties.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fs_code.Properties.Appearance.ForeColor = System.Drawing.Color.Black
        Me.fs_code.Properties.Appearance.Options.UseBackColor = True
        Me.fs_code.Properties.Appearance.Options.UseFont = True
        Me.fs_code.Properties.Appearance.Options.UseForeColor = True
        Me.fs_code.Properties.Appearance.Options.UseTextOptions = True
        Me.fs_code.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.fs_code.Properties.AutoHeight = False
        Me.fs_code.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.fs_code.Size = New System.Drawing.Size(128, 27)
        Me.fs_code.TabIndex = 15
        Me.fs_code.TabStop = False
        '
        'TextEdit8
        '
        Me.TextEdit8.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextEdit8.EditValue = "ف رقم"
        Me.TextEdit8.Location = New System.Drawing.Point(347, 14)
        Me.TextEdit8.Name = "TextEdit8"
        Me.TextEdit8.Properties.Appearance.BackColor = System.Drawing.Color.SkyBlue
        Me.TextEdit8.Properties.Appearance.Font = New System.Drawing.Font("justagain DIN", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextEdit8.Properties.Appearance.ForeColor = System.Drawing.Color.Black
        Me.TextEdit8.Properties.Appearance.Options.UseBackColor = True
        Me.TextEdit8.Properties.Appearance.Options.UseFont = True
        Me.TextEdit8.Properties.Appearance.Options.UseForeColor = True
        Me.TextEdit8.Properties.Appearance.Options.UseTextOptions = True
        Me.TextEdit8.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.TextEdit8.Properties.AutoHeight = False
        Me.TextEdit8.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.TextEdit8.Size = New System.Drawing.Size(60, 27)
        Me.TextEdit8.TabIndex = 18
        Me.TextEdit8.TabStop = False
        '
        'TotalAmount
        '
        Me.TotalAmount.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TotalAmount.EditValue = "0"
        Me.TotalAmount.Enabled = False
        Me.TotalAmount.Location = New System.Drawing.Point(215, 75)
        Me.TotalAmount.Name = "TotalAmount"
        Me.TotalAmount.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.TotalAmount.Properties.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 30.0!)
        Me.TotalAmount.Properties.Appearance.ForeColor = System.Drawing.Color.Black
        Me.TotalAmount.Properties.Appearance.Options.UseBackColor = True
        Me.TotalAmount.Properties.Appearance.Options.UseFont = True
        Me.TotalAmount.Properties.Appearance.Options.UseForeColor = True
        Me.TotalAmount.Properties.Appearance.Options.UseTextOptions = True
        Me.TotalAmount.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.TotalAmount.Properties.AutoHeight = False
        Me.TotalAmount.Size = New System.Drawing.Size(192, 56)
        Me.TotalAmount.TabIndex = 16
        Me.TotalAmount.TabStop = False
        '
        's_date
        '
        Me.s_date.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.s_date.EditValue = Nothing
        Me.s_date.Location = New System.Drawing.Point(297, 44)
        Me.s_date.Name = "s_date"
        Me.s_date.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.s_date.Properties.Appearance.Options.UseFont = True
        Me.s_date.Properties.AutoHeight = False
        Me.s_date.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.s_date.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.s_date.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.s_date.Size = New System.Drawing.Size(110, 28)
        Me.s_date.TabIndex = 19
        Me.s_date.TabStop = False
        '
        'DateEdit2
        '
        Me.DateEdit2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DateEdit2.EditValue = Nothing
        Me.DateEdit2.Location = New System.Drawing.Point(215, 44)
        Me.DateEdit2.Name = "DateEdit2"
        Me.DateEdit2.Properties.AutoHeight = False
        Me.DateEdit2.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.DateEdit2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DateEdit2.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.DateEdit2.Properties.Mask.EditMask = "t"
        Me.DateEdit2.Size = New System.Drawing.Size(79, 24)
        Me.DateEdit2.TabIndex = 20
        Me.DateEdit2.TabStop = False
        '
        's_time
        '
        Me.s_time.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.s_time.Cursor = System.Windows.Forms.Cursors.SizeAll
        Me.s_time.EditValue = New Date(2016, 5, 9, 0, 0, 0, 0)
        Me.s_time.Location = New System.Drawing.Point(215, 44)
        Me.s_time.Name = "s_time"
        Me.s_time.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.s_time.Properties.Appearance.Options.UseFont = True
        Me.s_time.Properties.AutoHeight = False
        Me.s_time.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.s_time.Properties.Mask.EditMask = "t"
        Me.s_time.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.s_time.Size = New System.Drawing.Size(80, 28)
        Me.s_time.TabIndex = 21
        Me.s_time.TabStop = False
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Black
        Me.Panel2.Controls.Add(Me.Panel3)
        Me.Panel2.Controls.Add(Me.Button11)
        Me.Panel2.Controls.Add(Me.Button10)
        Me.Panel2.Controls.Add(Me.Button6)
        Me.Panel2.Controls.Add(Me.Button5)
        Me.Panel2.Controls.Add(Me.Button4)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel2.Location = New System.Drawing.Point(0, 545)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1267, 90)
        Me.Panel2.TabIndex = 22
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.SlateGray
        Me.Panel3.Controls.Add(Me.f_hala)
        Me.Panel3.Controls.Add(Me.Label17)
        Me.Panel3.Controls.Add(Me.mandop)
        Me.Panel3.Controls.Add(Me.Label15)
        Me.Panel3.Controls.Add(Me.box_name)
        Me.Panel3.Controls.Add(Me.Label13)
        Me.Panel3.Controls.Add(Me.stor_name)
        Me.Panel3.Controls.Add(Me.Label6)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel3.Location = New System.Drawing.Point(0, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(1267, 38)
        Me.Panel3.TabIndex = 34
        '
        'f_hala
        '
        Me.f_hala.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.f_hala.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.f_hala.FormattingEnabled = True
        Me.f_hala.Location = New System.Drawing.Point(428, 8)
        Me.f_hala.Name = "f_hala"
        Me.f_hala.Size = New System.Drawing.Size(127, 24)
        Me.f_hala.Sorted = True
        Me.f_hala.TabIndex = 161
        Me.f_hala.TabStop = False
        '
        'Label17
        '
        Me.Label17.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.Label17.Location = New System.Drawing.Point(557, 11)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(77, 17)
        Me.Label17.TabIndex = 160
        Me.Label17.Text = "حالة الفاتورة"
        '
        'mandop
        '
        Me.mandop.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.mandop.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.mandop.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.mandop.FormattingEnabled = True
        Me.mandop.Location = New System.Drawing.Point(1032, 7)
        Me.mandop.Name = "mandop"
        Me.mandop.Size = New System.Drawing.Size(173, 24)
        Me.mandop.TabIndex = 158
        Me.mandop.TabStop = False
        '
        'Label15
        '
        Me.Label15.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.Label15.Location = New System.Drawing.Point(1207, 10)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(54, 17)
        Me.Label15.TabIndex = 157
        Me.Label15.Text = "المندوب"
        '
        'box_name
        '
        Me.box_name.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.box_name.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.box_name.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.box_name.FormattingEnabled = True
        Me.box_name.Location = New System.Drawing.Point(640, 7)
        Me.box_name.Name = "box_name"
        Me.box_name.Size = New System.Drawing.Size(140, 24)
        Me.box_name.TabIndex = 149
        Me.box_name.TabStop = False
        '
        'Label13
        '
        Me.Label13.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.Label13.Location = New System.Drawing.Point(782, 10)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(48, 17)
        Me.Label13.TabIndex = 148
        Me.Label13.Text = "الخزينة"
        '
        'stor_name
        '
        Me.stor_name.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.stor_name.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.stor_name.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.stor_name.FormattingEnabled = True
        Me.stor_name.Location = New System.Drawing.Point(841, 7)
        Me.stor_name.Name = "stor_name"
        Me.stor_name.Size = New System.Drawing.Size(134, 24)
        Me.stor_name.TabIndex = 145
        Me.stor_name.TabStop = False
        '
        'Label6
        '
        Me.Label6.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.Label6.Location = New System.Drawing.Point(977, 10)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(49, 17)
        Me.Label6.TabIndex = 144
        Me.Label6.Text = "المخزن"
        '
        'Button11
        '
        Me.Button11.BackColor = System.Drawing.SystemColors.Control
        Me.Button11.FlatAppearance.BorderSize = 0
        Me.Button11.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.Button11.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button11.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button11.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button11.ImageKey = "hand_property.png"
        Me.Button11.ImageList = Me.ImageList1
        Me.Button11.Location = New System.Drawing.Point(133, 47)
        Me.Button11.Margin = New System.Windows.Forms.Padding(0)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(115, 35)
        Me.Button11.TabIndex = 33
        Me.Button11.TabStop = False
        Me.Button11.Text = "قائمة اللمس"
        Me.Button11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button11.UseVisualStyleBackColor = False
        '
        'Button10
        '
        Me.Button10.BackColor = System.Drawing.SystemColors.Control
        Me.Button10.FlatAppearance.BorderSize = 0
        Me.Button10.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.Button10.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button10.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button10.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button10.ImageKey = "Shutdown-482.png"
        Me.Button10.ImageList = Me.ImageList1
        Me.Button10.Location = New System.Drawing.Point(12, 47)
        Me.Button10.Margin = New System.Windows.Forms.Padding(0)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(115, 35)
        Me.Button10.TabIndex = 32
        Me.Button10.TabStop = False
        Me.Button10.Text = "إغلاق"
        Me.Button10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button10.UseVisualStyleBackColor = False
        '
        'Button6
        '
        Me.Button6.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button6.BackColor = System.Drawing.SystemColors.Control
        Me.Button6.Enabled = False
        Me.Button6.FlatAppearance.BorderSize = 0
        Me.Button6.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.Button6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button6.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button6.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button6.ImageKey = "add2.png"
        Me.Button6.ImageList = Me.ImageList1
        Me.Button6.Location = New System.Drawing.Point(901, 47)
        Me.Button6.Margin = New System.Windows.Forms.Padding(0)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(115, 35)
        Me.Button6.TabIndex = 28
        Me.Button6.TabStop = False
        Me.Button6.Text = "جديد F10"
        Me.Button6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button6.UseVisualStyleBackColor = False
        '
        'Button5
        '
        Me.Button5.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button5.BackColor = System.Drawing.SystemColors.Control
        Me.Button5.Enabled = False
        Me.Button5.FlatAppearance.BorderSize = 0
        Me.Button5.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.Button5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button5.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button5.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button5.ImageKey = "printer.png"
        Me.Button5.ImageList = Me.ImageList1
        Me.Button5.Location = New System.Drawing.Point(1022, 47)
        Me.Button5.Margin = New System.Windows.Forms.Padding(0)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(115, 35)
        Me.Button5.TabIndex = 27
        Me.Button5.TabStop = False
        Me.Button5.Text = "طباعة F11"
        Me.Button5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button5.UseVisualStyleBackColor = False
        '
        'Button4
        '
        Me.Button4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button4.BackColor = System.Drawing.SystemColors.Control
        Me.Button4.FlatAppearance.BorderSize = 0
        Me.Button4.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.Button4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button4.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button4.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button4.ImageKey = "tick.png"
        Me.Button4.ImageList = Me.ImageList1
        Me.Button4.Location = New System.Drawing.Point(1143, 47)
        Me.Button4.Margin = New System.Windows.Forms.Padding(0)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(115, 35)
        Me.Button4.TabIndex = 26
        Me.Button4.TabStop = False
        Me.Button4.Text = "حفظ F9"
        Me.Button4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button4.UseVisualStyleBackColor = False
        '
        'fs_khasm_p
        '
        Me.fs_khasm_p.Location = New System.Drawing.Point(176, 303)
        Me.fs_khasm_p.Name = "fs_khasm_p"
        Me.fs_khasm_p.Size = New System.Drawing.Size(27, 20)
        Me.fs_khasm_p.TabIndex = 132
        Me.fs_khasm_p.Text = "0"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Panel1.Controls.Add(Me.Button13)
        Me.Panel1.Controls.Add(Me.ac_tax)
        Me.Panel1.Controls.Add(Me.k_tax)
        Me.Panel1.Controls.Add(Me.k_tax_valu)
        Me.Panel1.Controls.Add(Me.PictureBox1)
        Me.Panel1.Controls.Add(Me.But7)
        Me.Panel1.Controls.Add(Me.Label14)
        Me.Panel1.Controls.Add(Me.k_n_nom0)
        Me.Panel1.Controls.Add(Me.k_unit_name0)
        Me.Panel1.Controls.Add(Me.Panel5)
        Me.Panel1.Controls.Add(Me.date_mod)
        Me.Panel1.Controls.Add(Me.user_mod)
        Me.Panel1.Controls.Add(Me.date_add)
        Me.Panel1.Controls.Add(Me.user_add)
        Me.Panel1.Controls.Add(Me.tot0)
        Me.Panel1.Controls.Add(Me.hala)
        Me.Panel1.Controls.Add(Me.hala2)
        Me.Panel1.Controls.Add(Me.k_khasm0_c)
        Me.Panel1.Controls.Add(Me.k_khasm0)
        Me.Panel1.Controls.Add(Me.k_name0)
        Me.Panel1.Controls.Add(Me.fs_memo)
        Me.Panel1.Controls.Add(Me.unit_count)
        Me.Panel1.Controls.Add(Me.Label12)
        Me.Panel1.Controls.Add(Me.Button15)
        Me.Panel1.Controls.Add(Me.Button14)
        Me.Panel1.Controls.Add(Me.Button12)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.TextEdit9)
        Me.Panel1.Controls.Add(Me.Button3)
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Controls.Add(Me.s_time)
        Me.Panel1.Controls.Add(Me.DateEdit2)
        Me.Panel1.Controls.Add(Me.s_date)
        Me.Panel1.Controls.Add(Me.TotalAmount)
        Me.Panel1.Controls.Add(Me.TextEdit8)
        Me.Panel1.Controls.Add(Me.fs_code)
        Me.Panel1.Controls.Add(Me.TextEdit7)
        Me.Panel1.Controls.Add(Me.fs_pmethod)
        Me.Panel1.Controls.Add(Me.Button2)
        Me.Panel1.Controls.Add(Me.ac_code0)
        Me.Panel1.Controls.Add(Me.fs_ref)
        Me.Panel1.Controls.Add(Me.ac_name0)
        Me.Panel1.Controls.Add(Me.Label10)
        Me.Panel1.Controls.Add(Me.Label9)
        Me.Panel1.Controls.Add(Me.Label8)
        Me.Panel1.Controls.Add(Me.Label7)
        Me.Panel1.Controls.Add(Me.Button1)
        Me.Panel1.Controls.Add(Me.sale_p)
        Me.Panel1.Controls.Add(Me.countt)
        Me.Panel1.Controls.Add(Me.ChkB1)
        Me.Panel1.Controls.Add(Me.k_n_nom)
        Me.Panel1.Controls.Add(Me.Split1)
        Me.Panel1.Controls.Add(Me.Pic1)
        Me.Panel1.Controls.Add(Me.oto)
        Me.Panel1.Controls.Add(Me.id_ky)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1267, 635)
        Me.Panel1.TabIndex = 0
        '
        'Button13
        '
        Me.Button13.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button13.BackColor = System.Drawing.Color.Transparent
        Me.Button13.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button13.FlatAppearance.BorderSize = 0
        Me.Button13.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.Button13.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button13.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.Button13.ForeColor = System.Drawing.Color.Black
        Me.Button13.Location = New System.Drawing.Point(670, 94)
        Me.Button13.Name = "Button13"
        Me.Button13.Size = New System.Drawing.Size(53, 43)
        Me.Button13.TabIndex = 233
        Me.Button13.Text = "?  F3"
        Me.Button13.UseVisualStyleBackColor = False
        '
        'ac_tax
        '
        Me.ac_tax.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ac_tax.AutoSize = True
        Me.ac_tax.Enabled = False
        Me.ac_tax.Location = New System.Drawing.Point(452, 20)
        Me.ac_tax.Name = "ac_tax"
        Me.ac_tax.Size = New System.Drawing.Size(107, 17)
        Me.ac_tax.TabIndex = 232
        Me.ac_tax.Text = "غير خاضع للضريبة"
        Me.ac_tax.UseVisualStyleBackColor = True
        '
        'k_tax
        '
        Me.k_tax.AutoSize = True
        Me.k_tax.Location = New System.Drawing.Point(22, 9)
        Me.k_tax.Name = "k_tax"
        Me.k_tax.Size = New System.Drawing.Size(79, 17)
        Me.k_tax.TabIndex = 231
        Me.k_tax.Text = "CheckBox1"
        Me.k_tax.UseVisualStyleBackColor = True
        Me.k_tax.Visible = False
        '
        'k_tax_valu
        '
        Me.k_tax_valu.Location = New System.Drawing.Point(28, 52)
        Me.k_tax_valu.Name = "k_tax_valu"
        Me.k_tax_valu.Size = New System.Drawing.Size(43, 20)
        Me.k_tax_valu.TabIndex = 230
        Me.k_tax_valu.Visible = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(1135, 11)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(124, 130)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox1.TabIndex = 13
        Me.PictureBox1.TabStop = False
        '
        'But7
        '
        Me.But7.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.But7.ImageIndex = 17
        Me.But7.ImageList = Me.ImageList1
        Me.But7.Location = New System.Drawing.Point(797, 94)
        Me.But7.Name = "But7"
        Me.But7.Size = New System.Drawing.Size(42, 43)
        Me.But7.TabIndex = 229
        Me.But7.UseVisualStyleBackColor = True
        '
        'Label14
        '
        Me.Label14.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.Label14.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(168, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.Label14.Location = New System.Drawing.Point(805, 80)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(20, 14)
        Me.Label14.TabIndex = 228
        Me.Label14.Text = "F2"
        '
        'k_n_nom0
        '
        Me.k_n_nom0.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.k_n_nom0.BackColor = System.Drawing.SystemColors.Control
        Me.k_n_nom0.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.k_n_nom0.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.k_n_nom0.ForeColor = System.Drawing.SystemColors.ControlDark
        Me.k_n_nom0.Location = New System.Drawing.Point(910, 72)
        Me.k_n_nom0.Multiline = True
        Me.k_n_nom0.Name = "k_n_nom0"
        Me.k_n_nom0.Size = New System.Drawing.Size(65, 20)
        Me.k_n_nom0.TabIndex = 226
        Me.k_n_nom0.TabStop = False
        Me.k_n_nom0.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'k_unit_name0
        '
        Me.k_unit_name0.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.k_unit_name0.BackColor = System.Drawing.SystemColors.Control
        Me.k_unit_name0.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.k_unit_name0.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.k_unit_name0.ForeColor = System.Drawing.SystemColors.ControlDark
        Me.k_unit_name0.Location = New System.Drawing.Point(839, 72)
        Me.k_unit_name0.Multiline = True
        Me.k_unit_name0.Name = "k_unit_name0"
        Me.k_unit_name0.Size = New System.Drawing.Size(65, 20)
        Me.k_unit_name0.TabIndex = 225
        Me.k_unit_name0.TabStop = False
        Me.k_unit_name0.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Panel5
        '
        Me.Panel5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel5.BackColor = System.Drawing.Color.Transparent
        Me.Panel5.Controls.Add(Me.fs_baki)
        Me.Panel5.Controls.Add(Me.Label46)
        Me.Panel5.Controls.Add(Me.fs_madfo)
        Me.Panel5.Controls.Add(Me.Label45)
        Me.Panel5.Controls.Add(Me.fs_safi_a)
        Me.Panel5.Controls.Add(Me.Label43)
        Me.Panel5.Controls.Add(Me.f_tax)
        Me.Panel5.Controls.Add(Me.lf_tax)
        Me.Panel5.Controls.Add(Me.Label5)
        Me.Panel5.Controls.Add(Me.fs_total)
        Me.Panel5.Controls.Add(Me.Label41)
        Me.Panel5.Controls.Add(Me.fs_khasm_c)
        Me.Panel5.Controls.Add(Me.Label16)
        Me.Panel5.Controls.Add(Me.fs_safi)
        Me.Panel5.Controls.Add(Me.Panel6)
        Me.Panel5.Controls.Add(Me.Button8)
        Me.Panel5.Controls.Add(Me.TextEdit1)
        Me.Panel5.Controls.Add(Me.back)
        Me.Panel5.Controls.Add(Me.pcash)
        Me.Panel5.Controls.Add(Me.resale)
        Me.Panel5.Controls.Add(Me.net)
        Me.Panel5.Controls.Add(Me.cash)
        Me.Panel5.Location = New System.Drawing.Point(0, 489)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(1267, 56)
        Me.Panel5.TabIndex = 224
        '
        'fs_baki
        '
        Me.fs_baki.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.fs_baki.BackColor = System.Drawing.SystemColors.Control
        Me.fs_baki.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.fs_baki.Enabled = False
        Me.fs_baki.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.fs_baki.Location = New System.Drawing.Point(411, 26)
        Me.fs_baki.Name = "fs_baki"
        Me.fs_baki.Size = New System.Drawing.Size(102, 24)
        Me.fs_baki.TabIndex = 265
        Me.fs_baki.Text = "0"
        Me.fs_baki.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label46
        '
        Me.Label46.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label46.BackColor = System.Drawing.SystemColors.Control
        Me.Label46.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label46.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.Label46.Location = New System.Drawing.Point(411, 8)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(102, 18)
        Me.Label46.TabIndex = 269
        Me.Label46.Text = "الباقي"
        Me.Label46.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'fs_madfo
        '
        Me.fs_madfo.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.fs_madfo.BackColor = System.Drawing.SystemColors.Control
        Me.fs_madfo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.fs_madfo.Enabled = False
        Me.fs_madfo.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.fs_madfo.Location = New System.Drawing.Point(513, 26)
        Me.fs_madfo.Name = "fs_madfo"
        Me.fs_madfo.Size = New System.Drawing.Size(102, 24)
        Me.fs_madfo.TabIndex = 264
        Me.fs_madfo.Text = "0"
        Me.fs_madfo.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label45
        '
        Me.Label45.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label45.BackColor = System.Drawing.SystemColors.Control
        Me.Label45.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label45.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.Label45.Location = New System.Drawing.Point(513, 8)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(102, 18)
        Me.Label45.TabIndex = 268
        Me.Label45.Text = "المدفوع"
        Me.Label45.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'fs_safi_a
        '
        Me.fs_safi_a.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.fs_safi_a.BackColor = System.Drawing.SystemColors.Control
        Me.fs_safi_a.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.fs_safi_a.Enabled = False
        Me.fs_safi_a.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.fs_safi_a.Location = New System.Drawing.Point(615, 26)
        Me.fs_safi_a.Name = "fs_safi_a"
        Me.fs_safi_a.Size = New System.Drawing.Size(102, 24)
        Me.fs_safi_a.TabIndex = 272
        Me.fs_safi_a.Text = "0"
        Me.fs_safi_a.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label43
        '
        Me.Label43.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label43.BackColor = System.Drawing.SystemColors.Control
        Me.Label43.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label43.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.Label43.Location = New System.Drawing.Point(615, 8)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(102, 18)
        Me.Label43.TabIndex = 267
        Me.Label43.Text = "الصافي"
        Me.Label43.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'f_tax
        '
        Me.f_tax.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.f_tax.BackColor = System.Drawing.SystemColors.Control
        Me.f_tax.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.f_tax.Enabled = False
        Me.f_tax.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.f_tax.Location = New System.Drawing.Point(717, 26)
        Me.f_tax.Name = "f_tax"
        Me.f_tax.Size = New System.Drawing.Size(102, 24)
        Me.f_tax.TabIndex = 270
        Me.f_tax.Text = "0"
        Me.f_tax.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.f_tax.Visible = False
        '
        'lf_tax
        '
        Me.lf_tax.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lf_tax.BackColor = System.Drawing.SystemColors.Control
        Me.lf_tax.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lf_tax.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.lf_tax.Location = New System.Drawing.Point(717, 8)
        Me.lf_tax.Name = "lf_tax"
        Me.lf_tax.Size = New System.Drawing.Size(102, 18)
        Me.lf_tax.TabIndex = 271
        Me.lf_tax.Text = "الضريبة"
        Me.lf_tax.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lf_tax.Visible = False
        '
        'Label5
        '
        Me.Label5.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label5.BackColor = System.Drawing.SystemColors.Control
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.Label5.Location = New System.Drawing.Point(819, 8)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(102, 18)
        Me.Label5.TabIndex = 273
        Me.Label5.Text = "بعد الخصم"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'fs_total
        '
        Me.fs_total.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.fs_total.BackColor = System.Drawing.SystemColors.Control
        Me.fs_total.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.fs_total.Enabled = False
        Me.fs_total.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.fs_total.Location = New System.Drawing.Point(1023, 26)
        Me.fs_total.Name = "fs_total"
        Me.fs_total.ReadOnly = True
        Me.fs_total.Size = New System.Drawing.Size(102, 24)
        Me.fs_total.TabIndex = 262
        Me.fs_total.Text = "0"
        Me.fs_total.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label41
        '
        Me.Label41.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label41.BackColor = System.Drawing.SystemColors.Control
        Me.Label41.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label41.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.Label41.Location = New System.Drawing.Point(1023, 8)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(102, 18)
        Me.Label41.TabIndex = 266
        Me.Label41.Text = "إجمالي الفاتورة"
        Me.Label41.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'fs_khasm_c
        '
        Me.fs_khasm_c.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.fs_khasm_c.Cursor = System.Windows.Forms.Cursors.Hand
        Me.fs_khasm_c.EditValue = "0"
        Me.fs_khasm_c.Enabled = False
        Me.fs_khasm_c.Location = New System.Drawing.Point(921, 26)
        Me.fs_khasm_c.Name = "fs_khasm_c"
        Me.fs_khasm_c.Properties.Appearance.BackColor = System.Drawing.SystemColors.Control
        Me.fs_khasm_c.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.fs_khasm_c.Properties.Appearance.ForeColor = System.Drawing.Color.Black
        Me.fs_khasm_c.Properties.Appearance.Options.UseBackColor = True
        Me.fs_khasm_c.Properties.Appearance.Options.UseFont = True
        Me.fs_khasm_c.Properties.Appearance.Options.UseForeColor = True
        Me.fs_khasm_c.Properties.Appearance.Options.UseTextOptions = True
        Me.fs_khasm_c.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.fs_khasm_c.Properties.AutoHeight = False
        Me.fs_khasm_c.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.fs_khasm_c.Properties.ReadOnly = True
        Me.fs_khasm_c.Size = New System.Drawing.Size(102, 24)
        Me.fs_khasm_c.TabIndex = 260
        Me.fs_khasm_c.TabStop = False
        '
        'Label16
        '
        Me.Label16.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label16.BackColor = System.Drawing.SystemColors.Control
        Me.Label16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label16.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.Label16.Location = New System.Drawing.Point(921, 8)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(102, 18)
        Me.Label16.TabIndex = 261
        Me.Label16.Text = "خصم"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'fs_safi
        '
        Me.fs_safi.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.fs_safi.BackColor = System.Drawing.SystemColors.Control
        Me.fs_safi.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.fs_safi.Enabled = False
        Me.fs_safi.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.fs_safi.Location = New System.Drawing.Point(819, 26)
        Me.fs_safi.Name = "fs_safi"
        Me.fs_safi.Size = New System.Drawing.Size(102, 24)
        Me.fs_safi.TabIndex = 263
        Me.fs_safi.Text = "0"
        Me.fs_safi.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Panel6
        '
        Me.Panel6.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel6.Controls.Add(Me.fs_reph)
        Me.Panel6.Location = New System.Drawing.Point(179, 6)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(149, 30)
        Me.Panel6.TabIndex = 226
        '
        'fs_reph
        '
        Me.fs_reph.Location = New System.Drawing.Point(23, 3)
        Me.fs_reph.Name = "fs_reph"
        Me.fs_reph.Size = New System.Drawing.Size(47, 20)
        Me.fs_reph.TabIndex = 156
        Me.fs_reph.Text = "0"
        Me.fs_reph.Visible = False
        '
        'Button8
        '
        Me.Button8.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button8.BackColor = System.Drawing.Color.Transparent
        Me.Button8.FlatAppearance.BorderSize = 0
        Me.Button8.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.Button8.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button8.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button8.ImageKey = "icons8-Cash in Hand-50.png"
        Me.Button8.ImageList = Me.ImageList1
        Me.Button8.Location = New System.Drawing.Point(12, 9)
        Me.Button8.Margin = New System.Windows.Forms.Padding(0)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(115, 41)
        Me.Button8.TabIndex = 227
        Me.Button8.TabStop = False
        Me.Button8.Text = "تفاصيل الدفع"
        Me.Button8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button8.UseVisualStyleBackColor = False
        '
        'TextEdit1
        '
        Me.TextEdit1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextEdit1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextEdit1.EditValue = "0"
        Me.TextEdit1.Location = New System.Drawing.Point(557, 566)
        Me.TextEdit1.Name = "TextEdit1"
        Me.TextEdit1.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.TextEdit1.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 13.0!)
        Me.TextEdit1.Properties.Appearance.ForeColor = System.Drawing.Color.Black
        Me.TextEdit1.Properties.Appearance.Options.UseBackColor = True
        Me.TextEdit1.Properties.Appearance.Options.UseFont = True
        Me.TextEdit1.Properties.Appearance.Options.UseForeColor = True
        Me.TextEdit1.Properties.Appearance.Options.UseTextOptions = True
        Me.TextEdit1.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.TextEdit1.Properties.AutoHeight = False
        Me.TextEdit1.Properties.ReadOnly = True
        Me.TextEdit1.Size = New System.Drawing.Size(77, 30)
        Me.TextEdit1.TabIndex = 151
        Me.TextEdit1.TabStop = False
        '
        'back
        '
        Me.back.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.back.BackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.back.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.back.Enabled = False
        Me.back.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.back.Location = New System.Drawing.Point(186, 8)
        Me.back.Name = "back"
        Me.back.Size = New System.Drawing.Size(33, 24)
        Me.back.TabIndex = 225
        Me.back.Text = "0"
        Me.back.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'pcash
        '
        Me.pcash.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pcash.BackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.pcash.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pcash.Enabled = False
        Me.pcash.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.pcash.Location = New System.Drawing.Point(225, 8)
        Me.pcash.Name = "pcash"
        Me.pcash.Size = New System.Drawing.Size(33, 24)
        Me.pcash.TabIndex = 224
        Me.pcash.Text = "0"
        Me.pcash.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'resale
        '
        Me.resale.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.resale.BackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.resale.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.resale.Enabled = False
        Me.resale.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.resale.Location = New System.Drawing.Point(264, 8)
        Me.resale.Name = "resale"
        Me.resale.Size = New System.Drawing.Size(33, 24)
        Me.resale.TabIndex = 223
        Me.resale.Text = "0"
        Me.resale.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'net
        '
        Me.net.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.net.BackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.net.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.net.Enabled = False
        Me.net.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.net.Location = New System.Drawing.Point(280, 8)
        Me.net.Name = "net"
        Me.net.Size = New System.Drawing.Size(33, 24)
        Me.net.TabIndex = 222
        Me.net.Text = "0"
        Me.net.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cash
        '
        Me.cash.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cash.BackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.cash.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cash.Enabled = False
        Me.cash.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.cash.Location = New System.Drawing.Point(284, 8)
        Me.cash.Name = "cash"
        Me.cash.Size = New System.Drawing.Size(33, 24)
        Me.cash.TabIndex = 221
        Me.cash.Text = "0"
        Me.cash.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'date_mod
        '
        Me.date_mod.Location = New System.Drawing.Point(77, 114)
        Me.date_mod.Name = "date_mod"
        Me.date_mod.Size = New System.Drawing.Size(84, 20)
        Me.date_mod.TabIndex = 143
        Me.date_mod.Visible = False
        '
        'user_mod
        '
        Me.user_mod.Location = New System.Drawing.Point(77, 92)
        Me.user_mod.Name = "user_mod"
        Me.user_mod.Size = New System.Drawing.Size(84, 20)
        Me.user_mod.TabIndex = 142
        Me.user_mod.Visible = False
        '
        'date_add
        '
        Me.date_add.Location = New System.Drawing.Point(77, 64)
        Me.date_add.Name = "date_add"
        Me.date_add.Size = New System.Drawing.Size(84, 20)
        Me.date_add.TabIndex = 140
        Me.date_add.Visible = False
        '
        'user_add
        '
        Me.user_add.Location = New System.Drawing.Point(77, 37)
        Me.user_add.Name = "user_add"
        Me.user_add.Size = New System.Drawing.Size(84, 20)
        Me.user_add.TabIndex = 141
        Me.user_add.Visible = False
        '
        'tot0
        '
        Me.tot0.Location = New System.Drawing.Point(28, 112)
        Me.tot0.Name = "tot0"
        Me.tot0.Size = New System.Drawing.Size(99, 20)
        Me.tot0.TabIndex = 132
        Me.tot0.Visible = False
        '
        'hala
        '
        Me.hala.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.hala.Location = New System.Drawing.Point(77, 7)
        Me.hala.Name = "hala"
        Me.hala.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.hala.Size = New System.Drawing.Size(47, 24)
        Me.hala.TabIndex = 125
        Me.hala.Text = "new"
        Me.hala.Visible = False
        '
        'hala2
        '
        Me.hala2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.hala2.BackColor = System.Drawing.Color.Transparent
        Me.hala2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.hala2.ForeColor = System.Drawing.Color.Black
        Me.hala2.Location = New System.Drawing.Point(1138, 189)
        Me.hala2.Name = "hala2"
        Me.hala2.Size = New System.Drawing.Size(119, 32)
        Me.hala2.TabIndex = 126
        Me.hala2.Text = " "
        Me.hala2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'k_khasm0_c
        '
        Me.k_khasm0_c.Location = New System.Drawing.Point(28, 92)
        Me.k_khasm0_c.Name = "k_khasm0_c"
        Me.k_khasm0_c.Size = New System.Drawing.Size(43, 20)
        Me.k_khasm0_c.TabIndex = 119
        Me.k_khasm0_c.Visible = False
        '
        'k_khasm0
        '
        Me.k_khasm0.Location = New System.Drawing.Point(28, 72)
        Me.k_khasm0.Name = "k_khasm0"
        Me.k_khasm0.Size = New System.Drawing.Size(43, 20)
        Me.k_khasm0.TabIndex = 118
        Me.k_khasm0.Visible = False
        '
        'k_name0
        '
        Me.k_name0.Location = New System.Drawing.Point(28, 32)
        Me.k_name0.Name = "k_name0"
        Me.k_name0.Size = New System.Drawing.Size(43, 20)
        Me.k_name0.TabIndex = 115
        Me.k_name0.Visible = False
        '
        'unit_count
        '
        Me.unit_count.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.unit_count.EditValue = "0"
        Me.unit_count.Enabled = False
        Me.unit_count.EnterMoveNextControl = True
        Me.unit_count.Location = New System.Drawing.Point(164, 111)
        Me.unit_count.Name = "unit_count"
        Me.unit_count.Properties.Appearance.BackColor = System.Drawing.SystemColors.Control
        Me.unit_count.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 11.0!)
        Me.unit_count.Properties.Appearance.ForeColor = System.Drawing.Color.Black
        Me.unit_count.Properties.Appearance.Options.UseBackColor = True
        Me.unit_count.Properties.Appearance.Options.UseFont = True
        Me.unit_count.Properties.Appearance.Options.UseForeColor = True
        Me.unit_count.Properties.Appearance.Options.UseTextOptions = True
        Me.unit_count.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.unit_count.Properties.AutoHeight = False
        Me.unit_count.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.unit_count.Properties.ReadOnly = True
        Me.unit_count.Size = New System.Drawing.Size(41, 24)
        Me.unit_count.TabIndex = 114
        '
        'Label12
        '
        Me.Label12.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.Label12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(168, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.Label12.Location = New System.Drawing.Point(162, 94)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(46, 14)
        Me.Label12.TabIndex = 113
        Me.Label12.Text = "الوحدات"
        '
        'Button15
        '
        Me.Button15.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button15.BackColor = System.Drawing.SystemColors.Control
        Me.Button15.FlatAppearance.BorderSize = 0
        Me.Button15.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.Button15.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button15.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button15.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button15.ImageKey = "printer.png"
        Me.Button15.Location = New System.Drawing.Point(1138, 433)
        Me.Button15.Margin = New System.Windows.Forms.Padding(0)
        Me.Button15.Name = "Button15"
        Me.Button15.Size = New System.Drawing.Size(120, 27)
        Me.Button15.TabIndex = 33
        Me.Button15.TabStop = False
        Me.Button15.Text = "خيارات الصنف  F7"
        Me.Button15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button15.UseVisualStyleBackColor = False
        '
        'Button14
        '
        Me.Button14.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button14.BackColor = System.Drawing.SystemColors.Control
        Me.Button14.FlatAppearance.BorderSize = 0
        Me.Button14.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.Button14.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button14.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button14.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button14.ImageKey = "printer.png"
        Me.Button14.Location = New System.Drawing.Point(1138, 403)
        Me.Button14.Margin = New System.Windows.Forms.Padding(0)
        Me.Button14.Name = "Button14"
        Me.Button14.Size = New System.Drawing.Size(120, 27)
        Me.Button14.TabIndex = 32
        Me.Button14.TabStop = False
        Me.Button14.Text = "حذف الصنف  F8"
        Me.Button14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button14.UseVisualStyleBackColor = False
        '
        'Button12
        '
        Me.Button12.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button12.BackColor = System.Drawing.SystemColors.Control
        Me.Button12.FlatAppearance.BorderSize = 0
        Me.Button12.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.Button12.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button12.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button12.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button12.ImageKey = "printer.png"
        Me.Button12.Location = New System.Drawing.Point(1138, 343)
        Me.Button12.Margin = New System.Windows.Forms.Padding(0)
        Me.Button12.Name = "Button12"
        Me.Button12.Size = New System.Drawing.Size(120, 57)
        Me.Button12.TabIndex = 30
        Me.Button12.TabStop = False
        Me.Button12.Text = "تعديل الكمية " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "تعديل السعر" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "  F5"
        Me.Button12.UseVisualStyleBackColor = False
        '
        'Label3
        '
        Me.Label3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.Label3.Location = New System.Drawing.Point(696, 45)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(47, 17)
        Me.Label3.TabIndex = 28
        Me.Label3.Text = "المرجع"
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.Label1.Location = New System.Drawing.Point(1071, 47)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(59, 17)
        Me.Label1.TabIndex = 27
        Me.Label1.Text = "ملاحظات"
        '
        'Label2
        '
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.Label2.Location = New System.Drawing.Point(1074, 17)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(42, 17)
        Me.Label2.TabIndex = 26
        Me.Label2.Text = "المورد"
        '
        'TextEdit9
        '
        Me.TextEdit9.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextEdit9.EditValue = "مرتجع شراء"
        Me.TextEdit9.Location = New System.Drawing.Point(1138, 144)
        Me.TextEdit9.Margin = New System.Windows.Forms.Padding(0)
        Me.TextEdit9.Name = "TextEdit9"
        Me.TextEdit9.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(152, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(83, Byte), Integer))
        Me.TextEdit9.Properties.Appearance.Font = New System.Drawing.Font("justagain DIN", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextEdit9.Properties.Appearance.ForeColor = System.Drawing.Color.Transparent
        Me.TextEdit9.Properties.Appearance.Options.UseBackColor = True
        Me.TextEdit9.Properties.Appearance.Options.UseFont = True
        Me.TextEdit9.Properties.Appearance.Options.UseForeColor = True
        Me.TextEdit9.Properties.Appearance.Options.UseTextOptions = True
        Me.TextEdit9.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.TextEdit9.Properties.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.TextEdit9.Properties.AutoHeight = False
        Me.TextEdit9.Size = New System.Drawing.Size(120, 43)
        Me.TextEdit9.TabIndex = 25
        Me.TextEdit9.TabStop = False
        '
        'Button3
        '
        Me.Button3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button3.BackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.Button3.BackgroundImage = CType(resources.GetObject("Button3.BackgroundImage"), System.Drawing.Image)
        Me.Button3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Button3.FlatAppearance.BorderSize = 0
        Me.Button3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button3.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.Button3.ImageKey = "Save as-100.png"
        Me.Button3.Location = New System.Drawing.Point(1138, 219)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(120, 113)
        Me.Button3.TabIndex = 24
        Me.Button3.TabStop = False
        Me.Button3.Text = "حفظ|طباعة|جديد" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "F12"
        Me.Button3.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button3.UseVisualStyleBackColor = False
        '
        'Button2
        '
        Me.Button2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button2.BackColor = System.Drawing.SystemColors.Control
        Me.Button2.FlatAppearance.BorderSize = 0
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button2.ImageKey = "bullet_arrow_right.png"
        Me.Button2.ImageList = Me.ImageList1
        Me.Button2.Location = New System.Drawing.Point(784, 11)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(32, 24)
        Me.Button2.TabIndex = 11
        Me.Button2.TabStop = False
        Me.Button2.UseVisualStyleBackColor = False
        '
        'Label10
        '
        Me.Label10.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.Label10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(168, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.Label10.Location = New System.Drawing.Point(434, 78)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(45, 14)
        Me.Label10.TabIndex = 110
        Me.Label10.Text = "4- اضف"
        '
        'Label9
        '
        Me.Label9.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.Label9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(168, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.Label9.Location = New System.Drawing.Point(491, 78)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(81, 14)
        Me.Label9.TabIndex = 109
        Me.Label9.Text = "3- سعر الشراء"
        '
        'Label8
        '
        Me.Label8.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.Label8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(168, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.Label8.Location = New System.Drawing.Point(580, 78)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(80, 14)
        Me.Label8.TabIndex = 108
        Me.Label8.Text = "2- اكتب الكمية"
        '
        'Label7
        '
        Me.Label7.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.Label7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(168, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.Label7.Location = New System.Drawing.Point(1030, 78)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(95, 14)
        Me.Label7.TabIndex = 107
        Me.Label7.Text = "1- ابحث عن صنف"
        '
        'Button1
        '
        Me.Button1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button1.BackColor = System.Drawing.SystemColors.Control
        Me.Button1.FlatAppearance.BorderSize = 0
        Me.Button1.ImageKey = "arrow_turn_right.png"
        Me.Button1.ImageList = Me.ImageList1
        Me.Button1.Location = New System.Drawing.Point(415, 94)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(66, 43)
        Me.Button1.TabIndex = 3
        Me.Button1.UseVisualStyleBackColor = False
        '
        'Split1
        '
        Me.Split1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Split1.Location = New System.Drawing.Point(12, 147)
        Me.Split1.Name = "Split1"
        Me.Split1.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'Split1.Panel1
        '
        Me.Split1.Panel1.Controls.Add(Me.dg)
        Me.Split1.Panel1.Controls.Add(Me.fs_tak)
        Me.Split1.Panel1.Controls.Add(Me.fs_khasm_p)
        Me.Split1.Panel1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        '
        'Split1.Panel2
        '
        Me.Split1.Panel2.Controls.Add(Me.btuch20)
        Me.Split1.Panel2.Controls.Add(Me.btuch19)
        Me.Split1.Panel2.Controls.Add(Me.btuch11)
        Me.Split1.Panel2.Controls.Add(Me.btuch12)
        Me.Split1.Panel2.Controls.Add(Me.btuch13)
        Me.Split1.Panel2.Controls.Add(Me.btuch14)
        Me.Split1.Panel2.Controls.Add(Me.btuch15)
        Me.Split1.Panel2.Controls.Add(Me.btuch16)
        Me.Split1.Panel2.Controls.Add(Me.btuch17)
        Me.Split1.Panel2.Controls.Add(Me.btuch18)
        Me.Split1.Panel2.Controls.Add(Me.btuch10)
        Me.Split1.Panel2.Controls.Add(Me.btuch9)
        Me.Split1.Panel2.Controls.Add(Me.btuch1)
        Me.Split1.Panel2.Controls.Add(Me.btuch2)
        Me.Split1.Panel2.Controls.Add(Me.btuch3)
        Me.Split1.Panel2.Controls.Add(Me.btuch4)
        Me.Split1.Panel2.Controls.Add(Me.btuch5)
        Me.Split1.Panel2.Controls.Add(Me.btuch6)
        Me.Split1.Panel2.Controls.Add(Me.btuch7)
        Me.Split1.Panel2.Controls.Add(Me.btuch8)
        Me.Split1.Panel2.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Split1.Panel2Collapsed = True
        Me.Split1.Panel2MinSize = 0
        Me.Split1.Size = New System.Drawing.Size(1112, 336)
        Me.Split1.SplitterDistance = 205
        Me.Split1.TabIndex = 128
        '
        'dg
        '
        Me.dg.AllowUserToAddRows = False
        Me.dg.AllowUserToDeleteRows = False
        Me.dg.BackgroundColor = System.Drawing.Color.White
        Me.dg.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dg.ColumnHeadersHeight = 35
        Me.dg.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.s, Me.sf_k_code, Me.sf_k_name, Me.sf_k_unit_name, Me.sf_raseed, Me.sf_count, Me.sf_sale, Me.sf_b_total, Me.sf_khasm_p, Me.sf_khasm_c, Me.sf_a_total, Me.sf_tax, Me.sf_total, Me.sf_cost, Me.sf_reph, Me.serials, Me.shohna, Me.tot, Me.fs_code1, Me.oto_sf, Me.setu, Me.model, Me.edit, Me.wasf, Me.id_ky1})
        Me.dg.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dg.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.dg.Location = New System.Drawing.Point(0, 0)
        Me.dg.Name = "dg"
        Me.dg.ReadOnly = True
        Me.dg.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dg.Size = New System.Drawing.Size(1112, 336)
        Me.dg.TabIndex = 1
        Me.dg.TabStop = False
        '
        's
        '
        Me.s.HeaderText = "م"
        Me.s.Name = "s"
        Me.s.ReadOnly = True
        Me.s.Width = 30
        '
        'sf_k_code
        '
        Me.sf_k_code.HeaderText = "رقم الصنف"
        Me.sf_k_code.Name = "sf_k_code"
        Me.sf_k_code.ReadOnly = True
        '
        'sf_k_name
        '
        Me.sf_k_name.HeaderText = "اسم الصنف"
        Me.sf_k_name.Name = "sf_k_name"
        Me.sf_k_name.ReadOnly = True
        Me.sf_k_name.Width = 200
        '
        'sf_k_unit_name
        '
        Me.sf_k_unit_name.HeaderText = "الوحدة"
        Me.sf_k_unit_name.Name = "sf_k_unit_name"
        Me.sf_k_unit_name.ReadOnly = True
        Me.sf_k_unit_name.Width = 70
        '
        'sf_raseed
        '
        Me.sf_raseed.HeaderText = "المتاح بالرصيد"
        Me.sf_raseed.Name = "sf_raseed"
        Me.sf_raseed.ReadOnly = True
        Me.sf_raseed.Width = 80
        '
        'sf_count
        '
        Me.sf_count.HeaderText = "الكمية/العدد"
        Me.sf_count.Name = "sf_count"
        Me.sf_count.ReadOnly = True
        Me.sf_count.Width = 80
        '
        'sf_sale
        '
        Me.sf_sale.HeaderText = "سعر الشراء"
        Me.sf_sale.Name = "sf_sale"
        Me.sf_sale.ReadOnly = True
        Me.sf_sale.Width = 60
        '
        'sf_b_total
        '
        Me.sf_b_total.HeaderText = "الإجمالي"
        Me.sf_b_total.Name = "sf_b_total"
        Me.sf_b_total.ReadOnly = True
        Me.sf_b_total.Width = 70
        '
        'sf_khasm_p
        '
        Me.sf_khasm_p.HeaderText = "الخصم %"
        Me.sf_khasm_p.Name = "sf_khasm_p"
        Me.sf_khasm_p.ReadOnly = True
        Me.sf_khasm_p.Width = 60
        '
        'sf_khasm_c
        '
        Me.sf_khasm_c.HeaderText = "الخصم"
        Me.sf_khasm_c.Name = "sf_khasm_c"
        Me.sf_khasm_c.ReadOnly = True
        Me.sf_khasm_c.Width = 60
        '
        'sf_a_total
        '
        Me.sf_a_total.HeaderText = "بعد الخصم"
        Me.sf_a_total.Name = "sf_a_total"
        Me.sf_a_total.ReadOnly = True
        Me.sf_a_total.Width = 70
        '
        'sf_tax
        '
        Me.sf_tax.HeaderText = "الضريبة"
        Me.sf_tax.Name = "sf_tax"
        Me.sf_tax.ReadOnly = True
        Me.sf_tax.Width = 50
        '
        'sf_total
        '
        Me.sf_total.HeaderText = "الصافي"
        Me.sf_total.Name = "sf_total"
        Me.sf_total.ReadOnly = True
        Me.sf_total.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.sf_total.Width = 70
        '
        'sf_cost
        '
        Me.sf_cost.HeaderText = "تكلفة"
        Me.sf_cost.Name = "sf_cost"
        Me.sf_cost.ReadOnly = True
        Me.sf_cost.Visible = False
        Me.sf_cost.Width = 50
        '
        'sf_reph
        '
        Me.sf_reph.HeaderText = "ربح الصنف"
        Me.sf_reph.Name = "sf_reph"
        Me.sf_reph.ReadOnly = True
        Me.sf_reph.Visible = False
        Me.sf_reph.Width = 50
        '
        'serials
        '
        Me.serials.HeaderText = "كود سيريال"
        Me.serials.Name = "serials"
        Me.serials.ReadOnly = True
        Me.serials.Width = 130
        '
        'shohna
        '
        Me.shohna.HeaderText = "كود الشحنة"
        Me.shohna.Name = "shohna"
        Me.shohna.ReadOnly = True
        Me.shohna.Width = 70
        '
        'tot
        '
        Me.tot.HeaderText = "tot"
        Me.tot.Name = "tot"
        Me.tot.ReadOnly = True
        Me.tot.Visible = False
        '
        'fs_code1
        '
        Me.fs_code1.HeaderText = "رقم الفاتوة"
        Me.fs_code1.Name = "fs_code1"
        Me.fs_code1.ReadOnly = True
        Me.fs_code1.Visible = False
        '
        'oto_sf
        '
        Me.oto_sf.HeaderText = "oto"
        Me.oto_sf.Name = "oto_sf"
        Me.oto_sf.ReadOnly = True
        Me.oto_sf.Visible = False
        '
        'setu
        '
        Me.setu.HeaderText = "stu"
        Me.setu.Name = "setu"
        Me.setu.ReadOnly = True
        Me.setu.Visible = False
        '
        'model
        '
        Me.model.HeaderText = "الموديل"
        Me.model.Name = "model"
        Me.model.ReadOnly = True
        '
        'edit
        '
        Me.edit.HeaderText = ""
        Me.edit.Name = "edit"
        Me.edit.ReadOnly = True
        Me.edit.Text = "....."
        Me.edit.UseColumnTextForButtonValue = True
        Me.edit.Width = 50
        '
        'wasf
        '
        Me.wasf.HeaderText = "wasf"
        Me.wasf.Name = "wasf"
        Me.wasf.ReadOnly = True
        Me.wasf.Visible = False
        '
        'id_ky1
        '
        Me.id_ky1.HeaderText = "id_ky1"
        Me.id_ky1.Name = "id_ky1"
        Me.id_ky1.ReadOnly = True
        Me.id_ky1.Visible = False
        '
        'fs_tak
        '
        Me.fs_tak.Location = New System.Drawing.Point(16, 303)
        Me.fs_tak.Name = "fs_tak"
        Me.fs_tak.Size = New System.Drawing.Size(27, 20)
        Me.fs_tak.TabIndex = 155
        Me.fs_tak.Text = "0"
        '
        'btuch20
        '
        Me.btuch20.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btuch20.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.btuch20.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.btuch20.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btuch20.Font = New System.Drawing.Font("Times New Roman", 10.0!)
        Me.btuch20.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btuch20.ImageKey = "tick.png"
        Me.btuch20.Location = New System.Drawing.Point(991, 77)
        Me.btuch20.Margin = New System.Windows.Forms.Padding(0)
        Me.btuch20.Name = "btuch20"
        Me.btuch20.Size = New System.Drawing.Size(100, 62)
        Me.btuch20.TabIndex = 48
        Me.btuch20.TabStop = False
        Me.btuch20.Text = "20"
        Me.btuch20.UseVisualStyleBackColor = False
        '
        'btuch19
        '
        Me.btuch19.BackColor = System.Drawing.SystemColors.Control
        Me.btuch19.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.btuch19.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.btuch19.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btuch19.Font = New System.Drawing.Font("Times New Roman", 10.0!)
        Me.btuch19.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btuch19.ImageKey = "tick.png"
        Me.btuch19.Location = New System.Drawing.Point(882, 77)
        Me.btuch19.Margin = New System.Windows.Forms.Padding(0)
        Me.btuch19.Name = "btuch19"
        Me.btuch19.Size = New System.Drawing.Size(100, 62)
        Me.btuch19.TabIndex = 47
        Me.btuch19.TabStop = False
        Me.btuch19.Text = "19"
        Me.btuch19.UseVisualStyleBackColor = False
        '
        'btuch11
        '
        Me.btuch11.BackColor = System.Drawing.SystemColors.Control
        Me.btuch11.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.btuch11.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.btuch11.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btuch11.Font = New System.Drawing.Font("Times New Roman", 10.0!)
        Me.btuch11.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btuch11.ImageKey = "tick.png"
        Me.btuch11.Location = New System.Drawing.Point(10, 77)
        Me.btuch11.Margin = New System.Windows.Forms.Padding(0)
        Me.btuch11.Name = "btuch11"
        Me.btuch11.Size = New System.Drawing.Size(100, 62)
        Me.btuch11.TabIndex = 46
        Me.btuch11.TabStop = False
        Me.btuch11.Text = "11"
        Me.btuch11.UseVisualStyleBackColor = False
        '
        'btuch12
        '
        Me.btuch12.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btuch12.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.btuch12.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.btuch12.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btuch12.Font = New System.Drawing.Font("Times New Roman", 10.0!)
        Me.btuch12.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btuch12.ImageKey = "tick.png"
        Me.btuch12.Location = New System.Drawing.Point(119, 77)
        Me.btuch12.Margin = New System.Windows.Forms.Padding(0)
        Me.btuch12.Name = "btuch12"
        Me.btuch12.Size = New System.Drawing.Size(100, 62)
        Me.btuch12.TabIndex = 45
        Me.btuch12.TabStop = False
        Me.btuch12.Text = "12"
        Me.btuch12.UseVisualStyleBackColor = False
        '
        'btuch13
        '
        Me.btuch13.BackColor = System.Drawing.SystemColors.Control
        Me.btuch13.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.btuch13.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.btuch13.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btuch13.Font = New System.Drawing.Font("Times New Roman", 10.0!)
        Me.btuch13.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btuch13.ImageKey = "tick.png"
        Me.btuch13.Location = New System.Drawing.Point(228, 77)
        Me.btuch13.Margin = New System.Windows.Forms.Padding(0)
        Me.btuch13.Name = "btuch13"
        Me.btuch13.Size = New System.Drawing.Size(100, 62)
        Me.btuch13.TabIndex = 44
        Me.btuch13.TabStop = False
        Me.btuch13.Text = "13"
        Me.btuch13.UseVisualStyleBackColor = False
        '
        'btuch14
        '
        Me.btuch14.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btuch14.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.btuch14.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.btuch14.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btuch14.Font = New System.Drawing.Font("Times New Roman", 10.0!)
        Me.btuch14.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btuch14.ImageKey = "tick.png"
        Me.btuch14.Location = New System.Drawing.Point(337, 77)
        Me.btuch14.Margin = New System.Windows.Forms.Padding(0)
        Me.btuch14.Name = "btuch14"
        Me.btuch14.Size = New System.Drawing.Size(100, 62)
        Me.btuch14.TabIndex = 43
        Me.btuch14.TabStop = False
        Me.btuch14.Text = "14"
        Me.btuch14.UseVisualStyleBackColor = False
        '
        'btuch15
        '
        Me.btuch15.BackColor = System.Drawing.SystemColors.Control
        Me.btuch15.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.btuch15.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.btuch15.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btuch15.Font = New System.Drawing.Font("Times New Roman", 10.0!)
        Me.btuch15.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btuch15.ImageKey = "tick.png"
        Me.btuch15.Location = New System.Drawing.Point(446, 77)
        Me.btuch15.Margin = New System.Windows.Forms.Padding(0)
        Me.btuch15.Name = "btuch15"
        Me.btuch15.Size = New System.Drawing.Size(100, 62)
        Me.btuch15.TabIndex = 42
        Me.btuch15.TabStop = False
        Me.btuch15.Text = "15"
        Me.btuch15.UseVisualStyleBackColor = False
        '
        'btuch16
        '
        Me.btuch16.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btuch16.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.btuch16.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.btuch16.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btuch16.Font = New System.Drawing.Font("Times New Roman", 10.0!)
        Me.btuch16.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btuch16.ImageKey = "tick.png"
        Me.btuch16.Location = New System.Drawing.Point(555, 77)
        Me.btuch16.Margin = New System.Windows.Forms.Padding(0)
        Me.btuch16.Name = "btuch16"
        Me.btuch16.Size = New System.Drawing.Size(100, 62)
        Me.btuch16.TabIndex = 41
        Me.btuch16.TabStop = False
        Me.btuch16.Text = "16"
        Me.btuch16.UseVisualStyleBackColor = False
        '
        'btuch17
        '
        Me.btuch17.BackColor = System.Drawing.SystemColors.Control
        Me.btuch17.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.btuch17.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.btuch17.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btuch17.Font = New System.Drawing.Font("Times New Roman", 10.0!)
        Me.btuch17.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btuch17.ImageKey = "tick.png"
        Me.btuch17.Location = New System.Drawing.Point(664, 77)
        Me.btuch17.Margin = New System.Windows.Forms.Padding(0)
        Me.btuch17.Name = "btuch17"
        Me.btuch17.Size = New System.Drawing.Size(100, 62)
        Me.btuch17.TabIndex = 40
        Me.btuch17.TabStop = False
        Me.btuch17.Text = "17"
        Me.btuch17.UseVisualStyleBackColor = False
        '
        'btuch18
        '
        Me.btuch18.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btuch18.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.btuch18.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.btuch18.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btuch18.Font = New System.Drawing.Font("Times New Roman", 10.0!)
        Me.btuch18.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btuch18.ImageKey = "tick.png"
        Me.btuch18.Location = New System.Drawing.Point(773, 77)
        Me.btuch18.Margin = New System.Windows.Forms.Padding(0)
        Me.btuch18.Name = "btuch18"
        Me.btuch18.Size = New System.Drawing.Size(100, 62)
        Me.btuch18.TabIndex = 39
        Me.btuch18.TabStop = False
        Me.btuch18.Text = "18"
        Me.btuch18.UseVisualStyleBackColor = False
        '
        'btuch10
        '
        Me.btuch10.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btuch10.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.btuch10.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.btuch10.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btuch10.Font = New System.Drawing.Font("Times New Roman", 10.0!)
        Me.btuch10.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btuch10.ImageKey = "tick.png"
        Me.btuch10.Location = New System.Drawing.Point(990, 9)
        Me.btuch10.Margin = New System.Windows.Forms.Padding(0)
        Me.btuch10.Name = "btuch10"
        Me.btuch10.Size = New System.Drawing.Size(100, 62)
        Me.btuch10.TabIndex = 38
        Me.btuch10.TabStop = False
        Me.btuch10.Text = "10"
        Me.btuch10.UseVisualStyleBackColor = False
        '
        'btuch9
        '
        Me.btuch9.BackColor = System.Drawing.SystemColors.Control
        Me.btuch9.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.btuch9.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.btuch9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btuch9.Font = New System.Drawing.Font("Times New Roman", 10.0!)
        Me.btuch9.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btuch9.ImageKey = "tick.png"
        Me.btuch9.Location = New System.Drawing.Point(881, 9)
        Me.btuch9.Margin = New System.Windows.Forms.Padding(0)
        Me.btuch9.Name = "btuch9"
        Me.btuch9.Size = New System.Drawing.Size(100, 62)
        Me.btuch9.TabIndex = 37
        Me.btuch9.TabStop = False
        Me.btuch9.Text = "9"
        Me.btuch9.UseVisualStyleBackColor = False
        '
        'btuch1
        '
        Me.btuch1.BackColor = System.Drawing.SystemColors.Control
        Me.btuch1.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.btuch1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.btuch1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btuch1.Font = New System.Drawing.Font("Times New Roman", 10.0!)
        Me.btuch1.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btuch1.ImageKey = "tick.png"
        Me.btuch1.Location = New System.Drawing.Point(9, 9)
        Me.btuch1.Margin = New System.Windows.Forms.Padding(0)
        Me.btuch1.Name = "btuch1"
        Me.btuch1.Size = New System.Drawing.Size(100, 62)
        Me.btuch1.TabIndex = 36
        Me.btuch1.TabStop = False
        Me.btuch1.Text = "1"
        Me.btuch1.UseVisualStyleBackColor = False
        '
        'btuch2
        '
        Me.btuch2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btuch2.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.btuch2.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.btuch2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btuch2.Font = New System.Drawing.Font("Times New Roman", 10.0!)
        Me.btuch2.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btuch2.ImageKey = "tick.png"
        Me.btuch2.Location = New System.Drawing.Point(118, 9)
        Me.btuch2.Margin = New System.Windows.Forms.Padding(0)
        Me.btuch2.Name = "btuch2"
        Me.btuch2.Size = New System.Drawing.Size(100, 62)
        Me.btuch2.TabIndex = 35
        Me.btuch2.TabStop = False
        Me.btuch2.Text = "2"
        Me.btuch2.UseVisualStyleBackColor = False
        '
        'btuch3
        '
        Me.btuch3.BackColor = System.Drawing.SystemColors.Control
        Me.btuch3.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.btuch3.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.btuch3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btuch3.Font = New System.Drawing.Font("Times New Roman", 10.0!)
        Me.btuch3.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btuch3.ImageKey = "tick.png"
        Me.btuch3.Location = New System.Drawing.Point(227, 9)
        Me.btuch3.Margin = New System.Windows.Forms.Padding(0)
        Me.btuch3.Name = "btuch3"
        Me.btuch3.Size = New System.Drawing.Size(100, 62)
        Me.btuch3.TabIndex = 34
        Me.btuch3.TabStop = False
        Me.btuch3.Text = "3"
        Me.btuch3.UseVisualStyleBackColor = False
        '
        'btuch4
        '
        Me.btuch4.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btuch4.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.btuch4.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.btuch4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btuch4.Font = New System.Drawing.Font("Times New Roman", 10.0!)
        Me.btuch4.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btuch4.ImageKey = "tick.png"
        Me.btuch4.Location = New System.Drawing.Point(336, 9)
        Me.btuch4.Margin = New System.Windows.Forms.Padding(0)
        Me.btuch4.Name = "btuch4"
        Me.btuch4.Size = New System.Drawing.Size(100, 62)
        Me.btuch4.TabIndex = 33
        Me.btuch4.TabStop = False
        Me.btuch4.Text = "4"
        Me.btuch4.UseVisualStyleBackColor = False
        '
        'btuch5
        '
        Me.btuch5.BackColor = System.Drawing.SystemColors.Control
        Me.btuch5.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.btuch5.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.btuch5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btuch5.Font = New System.Drawing.Font("Times New Roman", 10.0!)
        Me.btuch5.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btuch5.ImageKey = "tick.png"
        Me.btuch5.Location = New System.Drawing.Point(445, 9)
        Me.btuch5.Margin = New System.Windows.Forms.Padding(0)
        Me.btuch5.Name = "btuch5"
        Me.btuch5.Size = New System.Drawing.Size(100, 62)
        Me.btuch5.TabIndex = 32
        Me.btuch5.TabStop = False
        Me.btuch5.Text = "5"
        Me.btuch5.UseVisualStyleBackColor = False
        '
        'btuch6
        '
        Me.btuch6.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btuch6.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.btuch6.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.btuch6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btuch6.Font = New System.Drawing.Font("Times New Roman", 10.0!)
        Me.btuch6.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btuch6.ImageKey = "tick.png"
        Me.btuch6.Location = New System.Drawing.Point(554, 9)
        Me.btuch6.Margin = New System.Windows.Forms.Padding(0)
        Me.btuch6.Name = "btuch6"
        Me.btuch6.Size = New System.Drawing.Size(100, 62)
        Me.btuch6.TabIndex = 31
        Me.btuch6.TabStop = False
        Me.btuch6.Text = "6"
        Me.btuch6.UseVisualStyleBackColor = False
        '
        'btuch7
        '
        Me.btuch7.BackColor = System.Drawing.SystemColors.Control
        Me.btuch7.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.btuch7.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.btuch7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btuch7.Font = New System.Drawing.Font("Times New Roman", 10.0!)
        Me.btuch7.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btuch7.ImageKey = "tick.png"
        Me.btuch7.Location = New System.Drawing.Point(663, 9)
        Me.btuch7.Margin = New System.Windows.Forms.Padding(0)
        Me.btuch7.Name = "btuch7"
        Me.btuch7.Size = New System.Drawing.Size(100, 62)
        Me.btuch7.TabIndex = 30
        Me.btuch7.TabStop = False
        Me.btuch7.Text = "7"
        Me.btuch7.UseVisualStyleBackColor = False
        '
        'btuch8
        '
        Me.btuch8.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btuch8.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.btuch8.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.btuch8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btuch8.Font = New System.Drawing.Font("Times New Roman", 10.0!)
        Me.btuch8.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btuch8.ImageKey = "tick.png"
        Me.btuch8.Location = New System.Drawing.Point(772, 9)
        Me.btuch8.Margin = New System.Windows.Forms.Padding(0)
        Me.btuch8.Name = "btuch8"
        Me.btuch8.Size = New System.Drawing.Size(100, 62)
        Me.btuch8.TabIndex = 27
        Me.btuch8.TabStop = False
        Me.btuch8.Text = "8"
        Me.btuch8.UseVisualStyleBackColor = False
        '
        'Pic1
        '
        Me.Pic1.Location = New System.Drawing.Point(12, 16)
        Me.Pic1.Name = "Pic1"
        Me.Pic1.Size = New System.Drawing.Size(172, 118)
        Me.Pic1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Pic1.TabIndex = 105
        Me.Pic1.TabStop = False
        '
        'oto
        '
        Me.oto.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.oto.Location = New System.Drawing.Point(282, 32)
        Me.oto.Name = "oto"
        Me.oto.Size = New System.Drawing.Size(47, 20)
        Me.oto.TabIndex = 134
        '
        'id_ky
        '
        Me.id_ky.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.id_ky.Location = New System.Drawing.Point(239, 19)
        Me.id_ky.Name = "id_ky"
        Me.id_ky.Size = New System.Drawing.Size(84, 20)
        Me.id_ky.TabIndex = 240
        '
        'f_re_purch
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(1267, 635)
        Me.Controls.Add(Me.Panel1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "f_re_purch"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.RightToLeftLayout = True
        Me.Text = "مردودات مشتريات"
        CType(Me.k_n_nom.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.countt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sale_p.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fs_pmethod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit7.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fs_code.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit8.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TotalAmount.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.s_date.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.s_date.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateEdit2.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateEdit2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.s_time.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        CType(Me.fs_khasm_c.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        CType(Me.TextEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.unit_count.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit9.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Split1.Panel1.ResumeLayout(False)
        Me.Split1.Panel1.PerformLayout()
        Me.Split1.Panel2.ResumeLayout(False)
        CType(Me.Split1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Split1.ResumeLayout(False)
        CType(Me.dg, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pic1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
