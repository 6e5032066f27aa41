Partial Class touch
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(touch))
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.k_n_nom = New DevExpress.XtraEditors.TextEdit()
        Me.ChkB1 = New DevExpress.XtraEditors.CheckButton()
        Me.countt = New DevExpress.XtraEditors.TextEdit()
        Me.sale_p = New DevExpress.XtraEditors.TextEdit()
        Me.ImageList2 = New System.Windows.Forms.ImageList(Me.components)
        Me.TextEdit7 = New DevExpress.XtraEditors.TextEdit()
        Me.fs_code = New DevExpress.XtraEditors.TextEdit()
        Me.TextEdit8 = New DevExpress.XtraEditors.TextEdit()
        Me.TotalAmount = New DevExpress.XtraEditors.TextEdit()
        Me.s_date = New DevExpress.XtraEditors.DateEdit()
        Me.DateEdit2 = New DevExpress.XtraEditors.DateEdit()
        Me.s_time = New DevExpress.XtraEditors.TimeEdit()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Button6 = New System.Windows.Forms.Button()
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
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.back = New System.Windows.Forms.TextBox()
        Me.Button10 = New System.Windows.Forms.Button()
        Me.pcash = New System.Windows.Forms.TextBox()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.resale = New System.Windows.Forms.TextBox()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.net = New System.Windows.Forms.TextBox()
        Me.cash = New System.Windows.Forms.TextBox()
        Me.fs_khasm_p = New System.Windows.Forms.TextBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.tag01 = New System.Windows.Forms.TextBox()
        Me.b_g7 = New System.Windows.Forms.Button()
        Me.b_g6 = New System.Windows.Forms.Button()
        Me.b_g5 = New System.Windows.Forms.Button()
        Me.b_g4 = New System.Windows.Forms.Button()
        Me.b_g3 = New System.Windows.Forms.Button()
        Me.b_g2 = New System.Windows.Forms.Button()
        Me.b_g1 = New System.Windows.Forms.Button()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.tuch15 = New System.Windows.Forms.Button()
        Me.tuch16 = New System.Windows.Forms.Button()
        Me.tuch13 = New System.Windows.Forms.Button()
        Me.tuch14 = New System.Windows.Forms.Button()
        Me.tuch11 = New System.Windows.Forms.Button()
        Me.tuch12 = New System.Windows.Forms.Button()
        Me.tuch9 = New System.Windows.Forms.Button()
        Me.tuch10 = New System.Windows.Forms.Button()
        Me.tuch7 = New System.Windows.Forms.Button()
        Me.tuch8 = New System.Windows.Forms.Button()
        Me.tuch5 = New System.Windows.Forms.Button()
        Me.tuch6 = New System.Windows.Forms.Button()
        Me.tuch3 = New System.Windows.Forms.Button()
        Me.tuch4 = New System.Windows.Forms.Button()
        Me.tuch1 = New System.Windows.Forms.Button()
        Me.tuch2 = New System.Windows.Forms.Button()
        Me.ac_tax = New System.Windows.Forms.CheckBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.k_n_nom0 = New System.Windows.Forms.TextBox()
        Me.k_unit_name0 = New System.Windows.Forms.TextBox()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.TextEdit1 = New DevExpress.XtraEditors.TextEdit()
        Me.unit_count = New DevExpress.XtraEditors.TextEdit()
        Me.hala2 = New System.Windows.Forms.Label()
        Me.Button14 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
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
        Me.shamel = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.fs_tak = New System.Windows.Forms.TextBox()
        Me.oto = New System.Windows.Forms.TextBox()
        Me.k_tax = New System.Windows.Forms.CheckBox()
        Me.k_tax_valu = New System.Windows.Forms.TextBox()
        Me.date_mod = New System.Windows.Forms.TextBox()
        Me.user_mod = New System.Windows.Forms.TextBox()
        Me.date_add = New System.Windows.Forms.TextBox()
        Me.user_add = New System.Windows.Forms.TextBox()
        Me.tot0 = New System.Windows.Forms.TextBox()
        Me.hala = New System.Windows.Forms.TextBox()
        Me.k_khasm0_c = New System.Windows.Forms.TextBox()
        Me.k_khasm0 = New System.Windows.Forms.TextBox()
        Me.k_name0 = New System.Windows.Forms.TextBox()
        Me.id_ky = New System.Windows.Forms.TextBox()
        Me.ssm = New System.Windows.Forms.TextBox()
        Me.chk_raseed = New System.Windows.Forms.TextBox()
        CType(Me.k_n_nom.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.countt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sale_p.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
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
        CType(Me.fs_khasm_c.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel6.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel5.SuspendLayout()
        CType(Me.TextEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.unit_count.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Split1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Split1.Panel1.SuspendLayout()
        Me.Split1.SuspendLayout()
        CType(Me.dg, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.k_n_nom.Location = New System.Drawing.Point(541, 94)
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
        Me.k_n_nom.Size = New System.Drawing.Size(382, 43)
        Me.k_n_nom.TabIndex = 0
        '
        'ChkB1
        '
        Me.ChkB1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ChkB1.ImageIndex = 1
        Me.ChkB1.ImageList = Me.ImageList1
        Me.ChkB1.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.ChkB1.Location = New System.Drawing.Point(487, 94)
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
        Me.countt.Location = New System.Drawing.Point(407, 94)
        Me.countt.Name = "countt"
        Me.countt.Properties.Appearance.BackColor = System.Drawing.Color.SteelBlue
        Me.countt.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 16.0!)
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
        Me.sale_p.Location = New System.Drawing.Point(285, 94)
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
        Me.sale_p.Size = New System.Drawing.Size(119, 43)
        Me.sale_p.TabIndex = 2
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
        Me.TextEdit7.Location = New System.Drawing.Point(9, 8)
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
        Me.fs_code.Location = New System.Drawing.Point(15, 14)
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
        Me.TextEdit8.Location = New System.Drawing.Point(147, 14)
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
        Me.TotalAmount.Location = New System.Drawing.Point(15, 75)
        Me.TotalAmount.Name = "TotalAmount"
        Me.TotalAmount.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.TotalAmount.Properties.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 25.0!)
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
        Me.s_date.Location = New System.Drawing.Point(97, 44)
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
        Me.DateEdit2.Location = New System.Drawing.Point(15, 44)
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
        Me.s_time.Location = New System.Drawing.Point(15, 44)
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
        Me.Panel2.Controls.Add(Me.Button6)
        Me.Panel2.Controls.Add(Me.fs_baki)
        Me.Panel2.Controls.Add(Me.Label46)
        Me.Panel2.Controls.Add(Me.fs_madfo)
        Me.Panel2.Controls.Add(Me.Label45)
        Me.Panel2.Controls.Add(Me.fs_safi_a)
        Me.Panel2.Controls.Add(Me.Label43)
        Me.Panel2.Controls.Add(Me.f_tax)
        Me.Panel2.Controls.Add(Me.lf_tax)
        Me.Panel2.Controls.Add(Me.Label5)
        Me.Panel2.Controls.Add(Me.fs_total)
        Me.Panel2.Controls.Add(Me.Label41)
        Me.Panel2.Controls.Add(Me.fs_khasm_c)
        Me.Panel2.Controls.Add(Me.Label16)
        Me.Panel2.Controls.Add(Me.fs_safi)
        Me.Panel2.Controls.Add(Me.Panel6)
        Me.Panel2.Controls.Add(Me.Panel3)
        Me.Panel2.Controls.Add(Me.back)
        Me.Panel2.Controls.Add(Me.Button10)
        Me.Panel2.Controls.Add(Me.pcash)
        Me.Panel2.Controls.Add(Me.Button5)
        Me.Panel2.Controls.Add(Me.resale)
        Me.Panel2.Controls.Add(Me.Button4)
        Me.Panel2.Controls.Add(Me.net)
        Me.Panel2.Controls.Add(Me.cash)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel2.Location = New System.Drawing.Point(0, 667)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1067, 56)
        Me.Panel2.TabIndex = 22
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
        Me.Button6.Location = New System.Drawing.Point(702, 13)
        Me.Button6.Margin = New System.Windows.Forms.Padding(0)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(115, 35)
        Me.Button6.TabIndex = 248
        Me.Button6.TabStop = False
        Me.Button6.Text = "جديد F10"
        Me.Button6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button6.UseVisualStyleBackColor = False
        '
        'fs_baki
        '
        Me.fs_baki.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.fs_baki.BackColor = System.Drawing.SystemColors.Control
        Me.fs_baki.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.fs_baki.Enabled = False
        Me.fs_baki.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.fs_baki.Location = New System.Drawing.Point(126, 30)
        Me.fs_baki.Name = "fs_baki"
        Me.fs_baki.Size = New System.Drawing.Size(49, 24)
        Me.fs_baki.TabIndex = 239
        Me.fs_baki.Text = "0"
        Me.fs_baki.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.fs_baki.Visible = False
        '
        'Label46
        '
        Me.Label46.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label46.BackColor = System.Drawing.SystemColors.Control
        Me.Label46.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label46.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.Label46.Location = New System.Drawing.Point(126, 12)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(49, 18)
        Me.Label46.TabIndex = 243
        Me.Label46.Text = "الباقي"
        Me.Label46.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Label46.Visible = False
        '
        'fs_madfo
        '
        Me.fs_madfo.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.fs_madfo.BackColor = System.Drawing.SystemColors.Control
        Me.fs_madfo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.fs_madfo.Enabled = False
        Me.fs_madfo.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.fs_madfo.Location = New System.Drawing.Point(175, 30)
        Me.fs_madfo.Name = "fs_madfo"
        Me.fs_madfo.Size = New System.Drawing.Size(75, 24)
        Me.fs_madfo.TabIndex = 238
        Me.fs_madfo.Text = "0"
        Me.fs_madfo.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.fs_madfo.Visible = False
        '
        'Label45
        '
        Me.Label45.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label45.BackColor = System.Drawing.SystemColors.Control
        Me.Label45.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label45.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.Label45.Location = New System.Drawing.Point(175, 12)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(75, 18)
        Me.Label45.TabIndex = 242
        Me.Label45.Text = "المدفوع"
        Me.Label45.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Label45.Visible = False
        '
        'fs_safi_a
        '
        Me.fs_safi_a.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.fs_safi_a.BackColor = System.Drawing.SystemColors.Control
        Me.fs_safi_a.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.fs_safi_a.Enabled = False
        Me.fs_safi_a.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.fs_safi_a.Location = New System.Drawing.Point(252, 30)
        Me.fs_safi_a.Name = "fs_safi_a"
        Me.fs_safi_a.Size = New System.Drawing.Size(75, 24)
        Me.fs_safi_a.TabIndex = 246
        Me.fs_safi_a.Text = "0"
        Me.fs_safi_a.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.fs_safi_a.Visible = False
        '
        'Label43
        '
        Me.Label43.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label43.BackColor = System.Drawing.SystemColors.Control
        Me.Label43.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label43.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.Label43.Location = New System.Drawing.Point(252, 12)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(75, 18)
        Me.Label43.TabIndex = 241
        Me.Label43.Text = "الصافي"
        Me.Label43.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Label43.Visible = False
        '
        'f_tax
        '
        Me.f_tax.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.f_tax.BackColor = System.Drawing.SystemColors.Control
        Me.f_tax.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.f_tax.Enabled = False
        Me.f_tax.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.f_tax.Location = New System.Drawing.Point(329, 30)
        Me.f_tax.Name = "f_tax"
        Me.f_tax.Size = New System.Drawing.Size(75, 24)
        Me.f_tax.TabIndex = 244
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
        Me.lf_tax.Location = New System.Drawing.Point(329, 12)
        Me.lf_tax.Name = "lf_tax"
        Me.lf_tax.Size = New System.Drawing.Size(75, 18)
        Me.lf_tax.TabIndex = 245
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
        Me.Label5.Location = New System.Drawing.Point(407, 12)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(67, 18)
        Me.Label5.TabIndex = 247
        Me.Label5.Text = "بعد الخصم"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Label5.Visible = False
        '
        'fs_total
        '
        Me.fs_total.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.fs_total.BackColor = System.Drawing.SystemColors.Control
        Me.fs_total.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.fs_total.Enabled = False
        Me.fs_total.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.fs_total.Location = New System.Drawing.Point(533, 29)
        Me.fs_total.Name = "fs_total"
        Me.fs_total.ReadOnly = True
        Me.fs_total.Size = New System.Drawing.Size(49, 24)
        Me.fs_total.TabIndex = 236
        Me.fs_total.Text = "0"
        Me.fs_total.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.fs_total.Visible = False
        '
        'Label41
        '
        Me.Label41.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label41.BackColor = System.Drawing.SystemColors.Control
        Me.Label41.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label41.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.Label41.Location = New System.Drawing.Point(533, 11)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(49, 18)
        Me.Label41.TabIndex = 240
        Me.Label41.Text = "إجمالي الفاتورة"
        Me.Label41.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Label41.Visible = False
        '
        'fs_khasm_c
        '
        Me.fs_khasm_c.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.fs_khasm_c.Cursor = System.Windows.Forms.Cursors.Hand
        Me.fs_khasm_c.EditValue = "0"
        Me.fs_khasm_c.Enabled = False
        Me.fs_khasm_c.Location = New System.Drawing.Point(475, 29)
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
        Me.fs_khasm_c.Size = New System.Drawing.Size(55, 24)
        Me.fs_khasm_c.TabIndex = 234
        Me.fs_khasm_c.TabStop = False
        Me.fs_khasm_c.Visible = False
        '
        'Label16
        '
        Me.Label16.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label16.BackColor = System.Drawing.SystemColors.Control
        Me.Label16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label16.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.Label16.Location = New System.Drawing.Point(475, 11)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(55, 18)
        Me.Label16.TabIndex = 235
        Me.Label16.Text = "خصم"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Label16.Visible = False
        '
        'fs_safi
        '
        Me.fs_safi.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.fs_safi.BackColor = System.Drawing.SystemColors.Control
        Me.fs_safi.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.fs_safi.Enabled = False
        Me.fs_safi.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.fs_safi.Location = New System.Drawing.Point(407, 30)
        Me.fs_safi.Name = "fs_safi"
        Me.fs_safi.Size = New System.Drawing.Size(67, 24)
        Me.fs_safi.TabIndex = 237
        Me.fs_safi.Text = "0"
        Me.fs_safi.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.fs_safi.Visible = False
        '
        'Panel6
        '
        Me.Panel6.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel6.Controls.Add(Me.fs_reph)
        Me.Panel6.Location = New System.Drawing.Point(186, 18)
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
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.SlateGray
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel3.Location = New System.Drawing.Point(0, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(1067, 10)
        Me.Panel3.TabIndex = 34
        '
        'back
        '
        Me.back.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.back.BackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.back.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.back.Enabled = False
        Me.back.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.back.Location = New System.Drawing.Point(193, 20)
        Me.back.Name = "back"
        Me.back.Size = New System.Drawing.Size(33, 24)
        Me.back.TabIndex = 225
        Me.back.Text = "0"
        Me.back.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Button10
        '
        Me.Button10.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button10.BackColor = System.Drawing.SystemColors.Control
        Me.Button10.FlatAppearance.BorderSize = 0
        Me.Button10.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.Button10.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button10.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button10.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button10.ImageKey = "Shutdown-482.png"
        Me.Button10.ImageList = Me.ImageList1
        Me.Button10.Location = New System.Drawing.Point(12, 13)
        Me.Button10.Margin = New System.Windows.Forms.Padding(0)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(100, 35)
        Me.Button10.TabIndex = 32
        Me.Button10.TabStop = False
        Me.Button10.Text = "إغلاق"
        Me.Button10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button10.UseVisualStyleBackColor = False
        '
        'pcash
        '
        Me.pcash.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pcash.BackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.pcash.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pcash.Enabled = False
        Me.pcash.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.pcash.Location = New System.Drawing.Point(232, 20)
        Me.pcash.Name = "pcash"
        Me.pcash.Size = New System.Drawing.Size(33, 24)
        Me.pcash.TabIndex = 224
        Me.pcash.Text = "0"
        Me.pcash.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Button5
        '
        Me.Button5.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button5.BackColor = System.Drawing.SystemColors.Control
        Me.Button5.Enabled = False
        Me.Button5.FlatAppearance.BorderSize = 0
        Me.Button5.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.Button5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button5.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button5.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button5.ImageKey = "printer.png"
        Me.Button5.ImageList = Me.ImageList1
        Me.Button5.Location = New System.Drawing.Point(822, 13)
        Me.Button5.Margin = New System.Windows.Forms.Padding(0)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(115, 35)
        Me.Button5.TabIndex = 27
        Me.Button5.TabStop = False
        Me.Button5.Text = "طباعة F11"
        Me.Button5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button5.UseVisualStyleBackColor = False
        '
        'resale
        '
        Me.resale.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.resale.BackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.resale.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.resale.Enabled = False
        Me.resale.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.resale.Location = New System.Drawing.Point(271, 20)
        Me.resale.Name = "resale"
        Me.resale.Size = New System.Drawing.Size(33, 24)
        Me.resale.TabIndex = 223
        Me.resale.Text = "0"
        Me.resale.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Button4
        '
        Me.Button4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button4.BackColor = System.Drawing.SystemColors.Control
        Me.Button4.FlatAppearance.BorderSize = 0
        Me.Button4.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.Button4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button4.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button4.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button4.ImageKey = "tick.png"
        Me.Button4.ImageList = Me.ImageList1
        Me.Button4.Location = New System.Drawing.Point(943, 13)
        Me.Button4.Margin = New System.Windows.Forms.Padding(0)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(115, 35)
        Me.Button4.TabIndex = 26
        Me.Button4.TabStop = False
        Me.Button4.Text = "حفظ F9"
        Me.Button4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button4.UseVisualStyleBackColor = False
        '
        'net
        '
        Me.net.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.net.BackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.net.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.net.Enabled = False
        Me.net.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.net.Location = New System.Drawing.Point(287, 20)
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
        Me.cash.Location = New System.Drawing.Point(291, 20)
        Me.cash.Name = "cash"
        Me.cash.Size = New System.Drawing.Size(33, 24)
        Me.cash.TabIndex = 221
        Me.cash.Text = "0"
        Me.cash.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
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
        Me.Panel1.Controls.Add(Me.ssm)
        Me.Panel1.Controls.Add(Me.chk_raseed)
        Me.Panel1.Controls.Add(Me.tag01)
        Me.Panel1.Controls.Add(Me.b_g7)
        Me.Panel1.Controls.Add(Me.b_g6)
        Me.Panel1.Controls.Add(Me.b_g5)
        Me.Panel1.Controls.Add(Me.b_g4)
        Me.Panel1.Controls.Add(Me.b_g3)
        Me.Panel1.Controls.Add(Me.b_g2)
        Me.Panel1.Controls.Add(Me.b_g1)
        Me.Panel1.Controls.Add(Me.SplitContainer1)
        Me.Panel1.Controls.Add(Me.ac_tax)
        Me.Panel1.Controls.Add(Me.PictureBox1)
        Me.Panel1.Controls.Add(Me.Label14)
        Me.Panel1.Controls.Add(Me.k_n_nom0)
        Me.Panel1.Controls.Add(Me.k_unit_name0)
        Me.Panel1.Controls.Add(Me.Panel5)
        Me.Panel1.Controls.Add(Me.unit_count)
        Me.Panel1.Controls.Add(Me.hala2)
        Me.Panel1.Controls.Add(Me.Button14)
        Me.Panel1.Controls.Add(Me.Button3)
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Controls.Add(Me.s_time)
        Me.Panel1.Controls.Add(Me.DateEdit2)
        Me.Panel1.Controls.Add(Me.s_date)
        Me.Panel1.Controls.Add(Me.TotalAmount)
        Me.Panel1.Controls.Add(Me.TextEdit8)
        Me.Panel1.Controls.Add(Me.fs_code)
        Me.Panel1.Controls.Add(Me.TextEdit7)
        Me.Panel1.Controls.Add(Me.Label10)
        Me.Panel1.Controls.Add(Me.Label9)
        Me.Panel1.Controls.Add(Me.Label8)
        Me.Panel1.Controls.Add(Me.Button1)
        Me.Panel1.Controls.Add(Me.sale_p)
        Me.Panel1.Controls.Add(Me.countt)
        Me.Panel1.Controls.Add(Me.ChkB1)
        Me.Panel1.Controls.Add(Me.k_n_nom)
        Me.Panel1.Controls.Add(Me.Split1)
        Me.Panel1.Controls.Add(Me.oto)
        Me.Panel1.Controls.Add(Me.k_tax)
        Me.Panel1.Controls.Add(Me.k_tax_valu)
        Me.Panel1.Controls.Add(Me.date_mod)
        Me.Panel1.Controls.Add(Me.user_mod)
        Me.Panel1.Controls.Add(Me.date_add)
        Me.Panel1.Controls.Add(Me.user_add)
        Me.Panel1.Controls.Add(Me.tot0)
        Me.Panel1.Controls.Add(Me.hala)
        Me.Panel1.Controls.Add(Me.k_khasm0_c)
        Me.Panel1.Controls.Add(Me.k_khasm0)
        Me.Panel1.Controls.Add(Me.k_name0)
        Me.Panel1.Controls.Add(Me.id_ky)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1067, 723)
        Me.Panel1.TabIndex = 0
        '
        'tag01
        '
        Me.tag01.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tag01.Location = New System.Drawing.Point(692, 17)
        Me.tag01.Name = "tag01"
        Me.tag01.Size = New System.Drawing.Size(43, 20)
        Me.tag01.TabIndex = 242
        Me.tag01.Visible = False
        '
        'b_g7
        '
        Me.b_g7.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.b_g7.BackColor = System.Drawing.SystemColors.Control
        Me.b_g7.Cursor = System.Windows.Forms.Cursors.Hand
        Me.b_g7.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.b_g7.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.b_g7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.b_g7.Font = New System.Drawing.Font("Times New Roman", 10.0!)
        Me.b_g7.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.b_g7.ImageKey = "tick.png"
        Me.b_g7.Location = New System.Drawing.Point(940, 553)
        Me.b_g7.Margin = New System.Windows.Forms.Padding(0)
        Me.b_g7.Name = "b_g7"
        Me.b_g7.Size = New System.Drawing.Size(120, 45)
        Me.b_g7.TabIndex = 241
        Me.b_g7.TabStop = False
        Me.b_g7.Text = "1"
        Me.b_g7.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.b_g7.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.b_g7.UseVisualStyleBackColor = False
        '
        'b_g6
        '
        Me.b_g6.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.b_g6.BackColor = System.Drawing.SystemColors.Control
        Me.b_g6.Cursor = System.Windows.Forms.Cursors.Hand
        Me.b_g6.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.b_g6.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.b_g6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.b_g6.Font = New System.Drawing.Font("Times New Roman", 10.0!)
        Me.b_g6.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.b_g6.ImageKey = "tick.png"
        Me.b_g6.Location = New System.Drawing.Point(940, 503)
        Me.b_g6.Margin = New System.Windows.Forms.Padding(0)
        Me.b_g6.Name = "b_g6"
        Me.b_g6.Size = New System.Drawing.Size(120, 45)
        Me.b_g6.TabIndex = 240
        Me.b_g6.TabStop = False
        Me.b_g6.Text = "1"
        Me.b_g6.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.b_g6.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.b_g6.UseVisualStyleBackColor = False
        '
        'b_g5
        '
        Me.b_g5.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.b_g5.BackColor = System.Drawing.SystemColors.Control
        Me.b_g5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.b_g5.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.b_g5.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.b_g5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.b_g5.Font = New System.Drawing.Font("Times New Roman", 10.0!)
        Me.b_g5.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.b_g5.ImageKey = "tick.png"
        Me.b_g5.Location = New System.Drawing.Point(940, 453)
        Me.b_g5.Margin = New System.Windows.Forms.Padding(0)
        Me.b_g5.Name = "b_g5"
        Me.b_g5.Size = New System.Drawing.Size(120, 45)
        Me.b_g5.TabIndex = 239
        Me.b_g5.TabStop = False
        Me.b_g5.Text = "1"
        Me.b_g5.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.b_g5.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.b_g5.UseVisualStyleBackColor = False
        '
        'b_g4
        '
        Me.b_g4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.b_g4.BackColor = System.Drawing.SystemColors.Control
        Me.b_g4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.b_g4.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.b_g4.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.b_g4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.b_g4.Font = New System.Drawing.Font("Times New Roman", 10.0!)
        Me.b_g4.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.b_g4.ImageKey = "tick.png"
        Me.b_g4.Location = New System.Drawing.Point(939, 403)
        Me.b_g4.Margin = New System.Windows.Forms.Padding(0)
        Me.b_g4.Name = "b_g4"
        Me.b_g4.Size = New System.Drawing.Size(120, 45)
        Me.b_g4.TabIndex = 238
        Me.b_g4.TabStop = False
        Me.b_g4.Text = "1"
        Me.b_g4.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.b_g4.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.b_g4.UseVisualStyleBackColor = False
        '
        'b_g3
        '
        Me.b_g3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.b_g3.BackColor = System.Drawing.SystemColors.Control
        Me.b_g3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.b_g3.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.b_g3.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.b_g3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.b_g3.Font = New System.Drawing.Font("Times New Roman", 10.0!)
        Me.b_g3.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.b_g3.ImageKey = "tick.png"
        Me.b_g3.Location = New System.Drawing.Point(939, 353)
        Me.b_g3.Margin = New System.Windows.Forms.Padding(0)
        Me.b_g3.Name = "b_g3"
        Me.b_g3.Size = New System.Drawing.Size(120, 45)
        Me.b_g3.TabIndex = 237
        Me.b_g3.TabStop = False
        Me.b_g3.Text = "1"
        Me.b_g3.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.b_g3.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.b_g3.UseVisualStyleBackColor = False
        '
        'b_g2
        '
        Me.b_g2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.b_g2.BackColor = System.Drawing.SystemColors.Control
        Me.b_g2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.b_g2.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.b_g2.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.b_g2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.b_g2.Font = New System.Drawing.Font("Times New Roman", 10.0!)
        Me.b_g2.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.b_g2.ImageKey = "tick.png"
        Me.b_g2.Location = New System.Drawing.Point(939, 303)
        Me.b_g2.Margin = New System.Windows.Forms.Padding(0)
        Me.b_g2.Name = "b_g2"
        Me.b_g2.Size = New System.Drawing.Size(120, 45)
        Me.b_g2.TabIndex = 236
        Me.b_g2.TabStop = False
        Me.b_g2.Text = "1"
        Me.b_g2.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.b_g2.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.b_g2.UseVisualStyleBackColor = False
        '
        'b_g1
        '
        Me.b_g1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.b_g1.BackColor = System.Drawing.SystemColors.Control
        Me.b_g1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.b_g1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.b_g1.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.b_g1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.b_g1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.b_g1.Font = New System.Drawing.Font("Times New Roman", 10.0!)
        Me.b_g1.ImageAlign = System.Drawing.ContentAlignment.TopRight
        Me.b_g1.ImageKey = "tick.png"
        Me.b_g1.Location = New System.Drawing.Point(939, 253)
        Me.b_g1.Margin = New System.Windows.Forms.Padding(0)
        Me.b_g1.Name = "b_g1"
        Me.b_g1.Size = New System.Drawing.Size(120, 45)
        Me.b_g1.TabIndex = 235
        Me.b_g1.TabStop = False
        Me.b_g1.Text = "1"
        Me.b_g1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.b_g1.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.b_g1.UseVisualStyleBackColor = False
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SplitContainer1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SplitContainer1.Location = New System.Drawing.Point(487, 147)
        Me.SplitContainer1.Name = "SplitContainer1"
        Me.SplitContainer1.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.TextBox1)
        Me.SplitContainer1.Panel1.Controls.Add(Me.TextBox2)
        Me.SplitContainer1.Panel1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.SplitContainer1.Panel1Collapsed = True
        Me.SplitContainer1.Panel1MinSize = 0
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.tuch15)
        Me.SplitContainer1.Panel2.Controls.Add(Me.tuch16)
        Me.SplitContainer1.Panel2.Controls.Add(Me.tuch13)
        Me.SplitContainer1.Panel2.Controls.Add(Me.tuch14)
        Me.SplitContainer1.Panel2.Controls.Add(Me.tuch11)
        Me.SplitContainer1.Panel2.Controls.Add(Me.tuch12)
        Me.SplitContainer1.Panel2.Controls.Add(Me.tuch9)
        Me.SplitContainer1.Panel2.Controls.Add(Me.tuch10)
        Me.SplitContainer1.Panel2.Controls.Add(Me.tuch7)
        Me.SplitContainer1.Panel2.Controls.Add(Me.tuch8)
        Me.SplitContainer1.Panel2.Controls.Add(Me.tuch5)
        Me.SplitContainer1.Panel2.Controls.Add(Me.tuch6)
        Me.SplitContainer1.Panel2.Controls.Add(Me.tuch3)
        Me.SplitContainer1.Panel2.Controls.Add(Me.tuch4)
        Me.SplitContainer1.Panel2.Controls.Add(Me.tuch1)
        Me.SplitContainer1.Panel2.Controls.Add(Me.tuch2)
        Me.SplitContainer1.Panel2.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.SplitContainer1.Panel2MinSize = 0
        Me.SplitContainer1.Size = New System.Drawing.Size(436, 474)
        Me.SplitContainer1.SplitterDistance = 205
        Me.SplitContainer1.TabIndex = 234
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(16, 303)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(27, 20)
        Me.TextBox1.TabIndex = 155
        Me.TextBox1.Text = "0"
        '
        'TextBox2
        '
        Me.TextBox2.Location = New System.Drawing.Point(176, 303)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(27, 20)
        Me.TextBox2.TabIndex = 132
        Me.TextBox2.Text = "0"
        '
        'tuch15
        '
        Me.tuch15.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tuch15.BackColor = System.Drawing.SystemColors.Control
        Me.tuch15.Cursor = System.Windows.Forms.Cursors.Hand
        Me.tuch15.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.tuch15.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.tuch15.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.tuch15.Font = New System.Drawing.Font("Times New Roman", 10.0!)
        Me.tuch15.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.tuch15.ImageKey = "tick.png"
        Me.tuch15.Location = New System.Drawing.Point(222, 373)
        Me.tuch15.Margin = New System.Windows.Forms.Padding(0)
        Me.tuch15.Name = "tuch15"
        Me.tuch15.Size = New System.Drawing.Size(200, 44)
        Me.tuch15.TabIndex = 63
        Me.tuch15.TabStop = False
        Me.tuch15.Tag = "0"
        Me.tuch15.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.tuch15.UseVisualStyleBackColor = False
        '
        'tuch16
        '
        Me.tuch16.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tuch16.BackColor = System.Drawing.SystemColors.Control
        Me.tuch16.Cursor = System.Windows.Forms.Cursors.Hand
        Me.tuch16.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.tuch16.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.tuch16.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.tuch16.Font = New System.Drawing.Font("Times New Roman", 10.0!)
        Me.tuch16.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.tuch16.ImageKey = "tick.png"
        Me.tuch16.Location = New System.Drawing.Point(14, 373)
        Me.tuch16.Margin = New System.Windows.Forms.Padding(0)
        Me.tuch16.Name = "tuch16"
        Me.tuch16.Size = New System.Drawing.Size(200, 44)
        Me.tuch16.TabIndex = 62
        Me.tuch16.TabStop = False
        Me.tuch16.Tag = "0"
        Me.tuch16.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.tuch16.UseVisualStyleBackColor = False
        '
        'tuch13
        '
        Me.tuch13.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tuch13.BackColor = System.Drawing.SystemColors.Control
        Me.tuch13.Cursor = System.Windows.Forms.Cursors.Hand
        Me.tuch13.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.tuch13.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.tuch13.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.tuch13.Font = New System.Drawing.Font("Times New Roman", 10.0!)
        Me.tuch13.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.tuch13.ImageKey = "tick.png"
        Me.tuch13.Location = New System.Drawing.Point(222, 321)
        Me.tuch13.Margin = New System.Windows.Forms.Padding(0)
        Me.tuch13.Name = "tuch13"
        Me.tuch13.Size = New System.Drawing.Size(200, 44)
        Me.tuch13.TabIndex = 61
        Me.tuch13.TabStop = False
        Me.tuch13.Tag = "0"
        Me.tuch13.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.tuch13.UseVisualStyleBackColor = False
        '
        'tuch14
        '
        Me.tuch14.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tuch14.BackColor = System.Drawing.SystemColors.Control
        Me.tuch14.Cursor = System.Windows.Forms.Cursors.Hand
        Me.tuch14.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.tuch14.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.tuch14.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.tuch14.Font = New System.Drawing.Font("Times New Roman", 10.0!)
        Me.tuch14.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.tuch14.ImageKey = "tick.png"
        Me.tuch14.Location = New System.Drawing.Point(14, 321)
        Me.tuch14.Margin = New System.Windows.Forms.Padding(0)
        Me.tuch14.Name = "tuch14"
        Me.tuch14.Size = New System.Drawing.Size(200, 44)
        Me.tuch14.TabIndex = 60
        Me.tuch14.TabStop = False
        Me.tuch14.Tag = "0"
        Me.tuch14.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.tuch14.UseVisualStyleBackColor = False
        '
        'tuch11
        '
        Me.tuch11.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tuch11.BackColor = System.Drawing.SystemColors.Control
        Me.tuch11.Cursor = System.Windows.Forms.Cursors.Hand
        Me.tuch11.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.tuch11.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.tuch11.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.tuch11.Font = New System.Drawing.Font("Times New Roman", 10.0!)
        Me.tuch11.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.tuch11.ImageKey = "tick.png"
        Me.tuch11.Location = New System.Drawing.Point(222, 269)
        Me.tuch11.Margin = New System.Windows.Forms.Padding(0)
        Me.tuch11.Name = "tuch11"
        Me.tuch11.Size = New System.Drawing.Size(200, 44)
        Me.tuch11.TabIndex = 59
        Me.tuch11.TabStop = False
        Me.tuch11.Tag = "0"
        Me.tuch11.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.tuch11.UseVisualStyleBackColor = False
        '
        'tuch12
        '
        Me.tuch12.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tuch12.BackColor = System.Drawing.SystemColors.Control
        Me.tuch12.Cursor = System.Windows.Forms.Cursors.Hand
        Me.tuch12.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.tuch12.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.tuch12.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.tuch12.Font = New System.Drawing.Font("Times New Roman", 10.0!)
        Me.tuch12.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.tuch12.ImageKey = "tick.png"
        Me.tuch12.Location = New System.Drawing.Point(14, 269)
        Me.tuch12.Margin = New System.Windows.Forms.Padding(0)
        Me.tuch12.Name = "tuch12"
        Me.tuch12.Size = New System.Drawing.Size(200, 44)
        Me.tuch12.TabIndex = 58
        Me.tuch12.TabStop = False
        Me.tuch12.Tag = "0"
        Me.tuch12.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.tuch12.UseVisualStyleBackColor = False
        '
        'tuch9
        '
        Me.tuch9.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tuch9.BackColor = System.Drawing.SystemColors.Control
        Me.tuch9.Cursor = System.Windows.Forms.Cursors.Hand
        Me.tuch9.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.tuch9.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.tuch9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.tuch9.Font = New System.Drawing.Font("Times New Roman", 10.0!)
        Me.tuch9.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.tuch9.ImageKey = "tick.png"
        Me.tuch9.Location = New System.Drawing.Point(222, 217)
        Me.tuch9.Margin = New System.Windows.Forms.Padding(0)
        Me.tuch9.Name = "tuch9"
        Me.tuch9.Size = New System.Drawing.Size(200, 44)
        Me.tuch9.TabIndex = 57
        Me.tuch9.TabStop = False
        Me.tuch9.Tag = "0"
        Me.tuch9.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.tuch9.UseVisualStyleBackColor = False
        '
        'tuch10
        '
        Me.tuch10.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tuch10.BackColor = System.Drawing.SystemColors.Control
        Me.tuch10.Cursor = System.Windows.Forms.Cursors.Hand
        Me.tuch10.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.tuch10.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.tuch10.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.tuch10.Font = New System.Drawing.Font("Times New Roman", 10.0!)
        Me.tuch10.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.tuch10.ImageKey = "tick.png"
        Me.tuch10.Location = New System.Drawing.Point(14, 217)
        Me.tuch10.Margin = New System.Windows.Forms.Padding(0)
        Me.tuch10.Name = "tuch10"
        Me.tuch10.Size = New System.Drawing.Size(200, 44)
        Me.tuch10.TabIndex = 56
        Me.tuch10.TabStop = False
        Me.tuch10.Tag = "0"
        Me.tuch10.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.tuch10.UseVisualStyleBackColor = False
        '
        'tuch7
        '
        Me.tuch7.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tuch7.BackColor = System.Drawing.SystemColors.Control
        Me.tuch7.Cursor = System.Windows.Forms.Cursors.Hand
        Me.tuch7.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.tuch7.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.tuch7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.tuch7.Font = New System.Drawing.Font("Times New Roman", 10.0!)
        Me.tuch7.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.tuch7.ImageKey = "tick.png"
        Me.tuch7.Location = New System.Drawing.Point(222, 165)
        Me.tuch7.Margin = New System.Windows.Forms.Padding(0)
        Me.tuch7.Name = "tuch7"
        Me.tuch7.Size = New System.Drawing.Size(200, 44)
        Me.tuch7.TabIndex = 55
        Me.tuch7.TabStop = False
        Me.tuch7.Tag = "0"
        Me.tuch7.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.tuch7.UseVisualStyleBackColor = False
        '
        'tuch8
        '
        Me.tuch8.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tuch8.BackColor = System.Drawing.SystemColors.Control
        Me.tuch8.Cursor = System.Windows.Forms.Cursors.Hand
        Me.tuch8.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.tuch8.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.tuch8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.tuch8.Font = New System.Drawing.Font("Times New Roman", 10.0!)
        Me.tuch8.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.tuch8.ImageKey = "tick.png"
        Me.tuch8.Location = New System.Drawing.Point(14, 165)
        Me.tuch8.Margin = New System.Windows.Forms.Padding(0)
        Me.tuch8.Name = "tuch8"
        Me.tuch8.Size = New System.Drawing.Size(200, 44)
        Me.tuch8.TabIndex = 54
        Me.tuch8.TabStop = False
        Me.tuch8.Tag = "0"
        Me.tuch8.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.tuch8.UseVisualStyleBackColor = False
        '
        'tuch5
        '
        Me.tuch5.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tuch5.BackColor = System.Drawing.SystemColors.Control
        Me.tuch5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.tuch5.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.tuch5.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.tuch5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.tuch5.Font = New System.Drawing.Font("Times New Roman", 10.0!)
        Me.tuch5.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.tuch5.ImageKey = "tick.png"
        Me.tuch5.Location = New System.Drawing.Point(222, 113)
        Me.tuch5.Margin = New System.Windows.Forms.Padding(0)
        Me.tuch5.Name = "tuch5"
        Me.tuch5.Size = New System.Drawing.Size(200, 44)
        Me.tuch5.TabIndex = 53
        Me.tuch5.TabStop = False
        Me.tuch5.Tag = "0"
        Me.tuch5.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.tuch5.UseVisualStyleBackColor = False
        '
        'tuch6
        '
        Me.tuch6.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tuch6.BackColor = System.Drawing.SystemColors.Control
        Me.tuch6.Cursor = System.Windows.Forms.Cursors.Hand
        Me.tuch6.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.tuch6.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.tuch6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.tuch6.Font = New System.Drawing.Font("Times New Roman", 10.0!)
        Me.tuch6.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.tuch6.ImageKey = "tick.png"
        Me.tuch6.Location = New System.Drawing.Point(14, 113)
        Me.tuch6.Margin = New System.Windows.Forms.Padding(0)
        Me.tuch6.Name = "tuch6"
        Me.tuch6.Size = New System.Drawing.Size(200, 44)
        Me.tuch6.TabIndex = 52
        Me.tuch6.TabStop = False
        Me.tuch6.Tag = "0"
        Me.tuch6.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.tuch6.UseVisualStyleBackColor = False
        '
        'tuch3
        '
        Me.tuch3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tuch3.BackColor = System.Drawing.SystemColors.Control
        Me.tuch3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.tuch3.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.tuch3.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.tuch3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.tuch3.Font = New System.Drawing.Font("Times New Roman", 10.0!)
        Me.tuch3.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.tuch3.ImageKey = "tick.png"
        Me.tuch3.Location = New System.Drawing.Point(222, 61)
        Me.tuch3.Margin = New System.Windows.Forms.Padding(0)
        Me.tuch3.Name = "tuch3"
        Me.tuch3.Size = New System.Drawing.Size(200, 44)
        Me.tuch3.TabIndex = 51
        Me.tuch3.TabStop = False
        Me.tuch3.Tag = "0"
        Me.tuch3.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.tuch3.UseVisualStyleBackColor = False
        '
        'tuch4
        '
        Me.tuch4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tuch4.BackColor = System.Drawing.SystemColors.Control
        Me.tuch4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.tuch4.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.tuch4.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.tuch4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.tuch4.Font = New System.Drawing.Font("Times New Roman", 10.0!)
        Me.tuch4.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.tuch4.ImageKey = "tick.png"
        Me.tuch4.Location = New System.Drawing.Point(14, 61)
        Me.tuch4.Margin = New System.Windows.Forms.Padding(0)
        Me.tuch4.Name = "tuch4"
        Me.tuch4.Size = New System.Drawing.Size(200, 44)
        Me.tuch4.TabIndex = 50
        Me.tuch4.TabStop = False
        Me.tuch4.Tag = "0"
        Me.tuch4.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.tuch4.UseVisualStyleBackColor = False
        '
        'tuch1
        '
        Me.tuch1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tuch1.BackColor = System.Drawing.SystemColors.Control
        Me.tuch1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.tuch1.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.tuch1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.tuch1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.tuch1.Font = New System.Drawing.Font("Times New Roman", 10.0!)
        Me.tuch1.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.tuch1.ImageKey = "tick.png"
        Me.tuch1.Location = New System.Drawing.Point(222, 9)
        Me.tuch1.Margin = New System.Windows.Forms.Padding(0)
        Me.tuch1.Name = "tuch1"
        Me.tuch1.Size = New System.Drawing.Size(200, 44)
        Me.tuch1.TabIndex = 49
        Me.tuch1.TabStop = False
        Me.tuch1.Tag = "0"
        Me.tuch1.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.tuch1.UseVisualStyleBackColor = False
        '
        'tuch2
        '
        Me.tuch2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tuch2.BackColor = System.Drawing.SystemColors.Control
        Me.tuch2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.tuch2.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.tuch2.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.tuch2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.tuch2.Font = New System.Drawing.Font("Times New Roman", 10.0!)
        Me.tuch2.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.tuch2.ImageKey = "tick.png"
        Me.tuch2.Location = New System.Drawing.Point(14, 9)
        Me.tuch2.Margin = New System.Windows.Forms.Padding(0)
        Me.tuch2.Name = "tuch2"
        Me.tuch2.Size = New System.Drawing.Size(200, 44)
        Me.tuch2.TabIndex = 36
        Me.tuch2.TabStop = False
        Me.tuch2.Tag = "0"
        Me.tuch2.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.tuch2.UseVisualStyleBackColor = False
        '
        'ac_tax
        '
        Me.ac_tax.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ac_tax.AutoSize = True
        Me.ac_tax.Enabled = False
        Me.ac_tax.Location = New System.Drawing.Point(378, 37)
        Me.ac_tax.Name = "ac_tax"
        Me.ac_tax.Size = New System.Drawing.Size(107, 17)
        Me.ac_tax.TabIndex = 232
        Me.ac_tax.Text = "غير خاضع للضريبة"
        Me.ac_tax.UseVisualStyleBackColor = True
        Me.ac_tax.Visible = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(940, 11)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(119, 81)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox1.TabIndex = 13
        Me.PictureBox1.TabStop = False
        '
        'Label14
        '
        Me.Label14.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.Label14.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(168, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.Label14.Location = New System.Drawing.Point(605, 76)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(20, 14)
        Me.Label14.TabIndex = 228
        Me.Label14.Text = "F2"
        '
        'k_n_nom0
        '
        Me.k_n_nom0.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.k_n_nom0.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.k_n_nom0.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.k_n_nom0.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.k_n_nom0.ForeColor = System.Drawing.SystemColors.ControlDark
        Me.k_n_nom0.Location = New System.Drawing.Point(710, 72)
        Me.k_n_nom0.Multiline = True
        Me.k_n_nom0.Name = "k_n_nom0"
        Me.k_n_nom0.Size = New System.Drawing.Size(91, 20)
        Me.k_n_nom0.TabIndex = 226
        Me.k_n_nom0.TabStop = False
        Me.k_n_nom0.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'k_unit_name0
        '
        Me.k_unit_name0.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.k_unit_name0.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.k_unit_name0.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.k_unit_name0.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.k_unit_name0.ForeColor = System.Drawing.SystemColors.ControlDark
        Me.k_unit_name0.Location = New System.Drawing.Point(639, 72)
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
        Me.Panel5.Controls.Add(Me.TextEdit1)
        Me.Panel5.Location = New System.Drawing.Point(0, 655)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(1067, 10)
        Me.Panel5.TabIndex = 224
        '
        'TextEdit1
        '
        Me.TextEdit1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextEdit1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextEdit1.EditValue = "0"
        Me.TextEdit1.Location = New System.Drawing.Point(357, 520)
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
        'unit_count
        '
        Me.unit_count.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.unit_count.EditValue = "0"
        Me.unit_count.Enabled = False
        Me.unit_count.EnterMoveNextControl = True
        Me.unit_count.Location = New System.Drawing.Point(439, 628)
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
        'hala2
        '
        Me.hala2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.hala2.BackColor = System.Drawing.Color.Transparent
        Me.hala2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.hala2.ForeColor = System.Drawing.Color.Black
        Me.hala2.Location = New System.Drawing.Point(940, 215)
        Me.hala2.Name = "hala2"
        Me.hala2.Size = New System.Drawing.Size(119, 28)
        Me.hala2.TabIndex = 126
        Me.hala2.Text = " "
        Me.hala2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button14
        '
        Me.Button14.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button14.BackColor = System.Drawing.SystemColors.Control
        Me.Button14.FlatAppearance.BorderSize = 0
        Me.Button14.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.Button14.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button14.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button14.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button14.ImageKey = "delete2.png"
        Me.Button14.ImageList = Me.ImageList1
        Me.Button14.Location = New System.Drawing.Point(9, 625)
        Me.Button14.Margin = New System.Windows.Forms.Padding(0)
        Me.Button14.Name = "Button14"
        Me.Button14.Size = New System.Drawing.Size(129, 27)
        Me.Button14.TabIndex = 32
        Me.Button14.TabStop = False
        Me.Button14.Text = "حذف الصنف F8"
        Me.Button14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button14.UseVisualStyleBackColor = False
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
        Me.Button3.Location = New System.Drawing.Point(939, 94)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(120, 118)
        Me.Button3.TabIndex = 24
        Me.Button3.TabStop = False
        Me.Button3.Text = "حفظ|طباعة|جديد" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "F12"
        Me.Button3.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button3.UseVisualStyleBackColor = False
        '
        'Label10
        '
        Me.Label10.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.Label10.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label10.Location = New System.Drawing.Point(250, 76)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(30, 14)
        Me.Label10.TabIndex = 110
        Me.Label10.Text = "اضف"
        '
        'Label9
        '
        Me.Label9.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.Label9.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label9.Location = New System.Drawing.Point(350, 76)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(55, 14)
        Me.Label9.TabIndex = 109
        Me.Label9.Text = "سعر البيع"
        '
        'Label8
        '
        Me.Label8.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.Label8.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label8.Location = New System.Drawing.Point(445, 76)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(37, 14)
        Me.Label8.TabIndex = 108
        Me.Label8.Text = "الكمية"
        '
        'Button1
        '
        Me.Button1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button1.BackColor = System.Drawing.SystemColors.Control
        Me.Button1.FlatAppearance.BorderSize = 0
        Me.Button1.ImageKey = "arrow_turn_right.png"
        Me.Button1.ImageList = Me.ImageList1
        Me.Button1.Location = New System.Drawing.Point(215, 94)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(66, 43)
        Me.Button1.TabIndex = 3
        Me.Button1.UseVisualStyleBackColor = False
        '
        'Split1
        '
        Me.Split1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Split1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Split1.Location = New System.Drawing.Point(9, 147)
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
        Me.Split1.Panel2.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Split1.Panel2Collapsed = True
        Me.Split1.Panel2MinSize = 0
        Me.Split1.Size = New System.Drawing.Size(472, 475)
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
        Me.dg.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.s, Me.sf_k_code, Me.sf_k_name, Me.sf_k_unit_name, Me.sf_raseed, Me.sf_count, Me.sf_sale, Me.sf_b_total, Me.sf_khasm_p, Me.sf_khasm_c, Me.sf_a_total, Me.sf_tax, Me.sf_total, Me.sf_cost, Me.sf_reph, Me.serials, Me.shohna, Me.tot, Me.fs_code1, Me.oto_sf, Me.setu, Me.model, Me.edit, Me.wasf, Me.id_ky1, Me.shamel})
        Me.dg.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dg.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.dg.Location = New System.Drawing.Point(0, 0)
        Me.dg.Name = "dg"
        Me.dg.ReadOnly = True
        Me.dg.RowHeadersWidth = 20
        Me.dg.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dg.Size = New System.Drawing.Size(470, 473)
        Me.dg.TabIndex = 156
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
        Me.sf_k_code.Visible = False
        '
        'sf_k_name
        '
        Me.sf_k_name.HeaderText = "اسم الصنف"
        Me.sf_k_name.Name = "sf_k_name"
        Me.sf_k_name.ReadOnly = True
        Me.sf_k_name.Width = 180
        '
        'sf_k_unit_name
        '
        Me.sf_k_unit_name.HeaderText = "الوحدة"
        Me.sf_k_unit_name.Name = "sf_k_unit_name"
        Me.sf_k_unit_name.ReadOnly = True
        Me.sf_k_unit_name.Visible = False
        Me.sf_k_unit_name.Width = 70
        '
        'sf_raseed
        '
        Me.sf_raseed.HeaderText = "المتاح بالرصيد"
        Me.sf_raseed.Name = "sf_raseed"
        Me.sf_raseed.ReadOnly = True
        Me.sf_raseed.Visible = False
        Me.sf_raseed.Width = 80
        '
        'sf_count
        '
        Me.sf_count.HeaderText = "عدد"
        Me.sf_count.Name = "sf_count"
        Me.sf_count.ReadOnly = True
        Me.sf_count.Width = 40
        '
        'sf_sale
        '
        Me.sf_sale.HeaderText = "القيمة"
        Me.sf_sale.Name = "sf_sale"
        Me.sf_sale.ReadOnly = True
        Me.sf_sale.Width = 60
        '
        'sf_b_total
        '
        Me.sf_b_total.HeaderText = "الإجمالي"
        Me.sf_b_total.Name = "sf_b_total"
        Me.sf_b_total.ReadOnly = True
        Me.sf_b_total.Visible = False
        Me.sf_b_total.Width = 70
        '
        'sf_khasm_p
        '
        Me.sf_khasm_p.HeaderText = "الخصم %"
        Me.sf_khasm_p.Name = "sf_khasm_p"
        Me.sf_khasm_p.ReadOnly = True
        Me.sf_khasm_p.Visible = False
        Me.sf_khasm_p.Width = 60
        '
        'sf_khasm_c
        '
        Me.sf_khasm_c.HeaderText = "الخصم"
        Me.sf_khasm_c.Name = "sf_khasm_c"
        Me.sf_khasm_c.ReadOnly = True
        Me.sf_khasm_c.Visible = False
        Me.sf_khasm_c.Width = 60
        '
        'sf_a_total
        '
        Me.sf_a_total.HeaderText = "بعد الخصم"
        Me.sf_a_total.Name = "sf_a_total"
        Me.sf_a_total.ReadOnly = True
        Me.sf_a_total.Visible = False
        Me.sf_a_total.Width = 70
        '
        'sf_tax
        '
        Me.sf_tax.HeaderText = "ضريبة"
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
        Me.serials.Visible = False
        Me.serials.Width = 130
        '
        'shohna
        '
        Me.shohna.HeaderText = "كود الشحنة"
        Me.shohna.Name = "shohna"
        Me.shohna.ReadOnly = True
        Me.shohna.Visible = False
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
        Me.model.Visible = False
        '
        'edit
        '
        Me.edit.HeaderText = ""
        Me.edit.Name = "edit"
        Me.edit.ReadOnly = True
        Me.edit.Text = "....."
        Me.edit.UseColumnTextForButtonValue = True
        Me.edit.Visible = True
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
        'shamel
        '
        Me.shamel.HeaderText = "shamel"
        Me.shamel.Name = "shamel"
        Me.shamel.ReadOnly = True
        Me.shamel.Visible = False
        '
        'fs_tak
        '
        Me.fs_tak.Location = New System.Drawing.Point(16, 303)
        Me.fs_tak.Name = "fs_tak"
        Me.fs_tak.Size = New System.Drawing.Size(27, 20)
        Me.fs_tak.TabIndex = 155
        Me.fs_tak.Text = "0"
        '
        'oto
        '
        Me.oto.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.oto.Location = New System.Drawing.Point(82, 32)
        Me.oto.Name = "oto"
        Me.oto.Size = New System.Drawing.Size(47, 20)
        Me.oto.TabIndex = 134
        '
        'k_tax
        '
        Me.k_tax.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.k_tax.AutoSize = True
        Me.k_tax.Location = New System.Drawing.Point(526, 9)
        Me.k_tax.Name = "k_tax"
        Me.k_tax.Size = New System.Drawing.Size(79, 17)
        Me.k_tax.TabIndex = 231
        Me.k_tax.Text = "CheckBox1"
        Me.k_tax.UseVisualStyleBackColor = True
        Me.k_tax.Visible = False
        '
        'k_tax_valu
        '
        Me.k_tax_valu.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.k_tax_valu.Location = New System.Drawing.Point(532, 52)
        Me.k_tax_valu.Name = "k_tax_valu"
        Me.k_tax_valu.Size = New System.Drawing.Size(43, 20)
        Me.k_tax_valu.TabIndex = 230
        Me.k_tax_valu.Visible = False
        '
        'date_mod
        '
        Me.date_mod.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.date_mod.Location = New System.Drawing.Point(581, 114)
        Me.date_mod.Name = "date_mod"
        Me.date_mod.Size = New System.Drawing.Size(84, 20)
        Me.date_mod.TabIndex = 143
        Me.date_mod.Visible = False
        '
        'user_mod
        '
        Me.user_mod.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.user_mod.Location = New System.Drawing.Point(581, 92)
        Me.user_mod.Name = "user_mod"
        Me.user_mod.Size = New System.Drawing.Size(84, 20)
        Me.user_mod.TabIndex = 142
        Me.user_mod.Visible = False
        '
        'date_add
        '
        Me.date_add.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.date_add.Location = New System.Drawing.Point(581, 64)
        Me.date_add.Name = "date_add"
        Me.date_add.Size = New System.Drawing.Size(84, 20)
        Me.date_add.TabIndex = 140
        Me.date_add.Visible = False
        '
        'user_add
        '
        Me.user_add.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.user_add.Location = New System.Drawing.Point(581, 37)
        Me.user_add.Name = "user_add"
        Me.user_add.Size = New System.Drawing.Size(84, 20)
        Me.user_add.TabIndex = 141
        Me.user_add.Visible = False
        '
        'tot0
        '
        Me.tot0.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tot0.Location = New System.Drawing.Point(532, 112)
        Me.tot0.Name = "tot0"
        Me.tot0.Size = New System.Drawing.Size(99, 20)
        Me.tot0.TabIndex = 132
        Me.tot0.Visible = False
        '
        'hala
        '
        Me.hala.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.hala.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.hala.Location = New System.Drawing.Point(581, 7)
        Me.hala.Name = "hala"
        Me.hala.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.hala.Size = New System.Drawing.Size(47, 24)
        Me.hala.TabIndex = 125
        Me.hala.Text = "new"
        Me.hala.Visible = False
        '
        'k_khasm0_c
        '
        Me.k_khasm0_c.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.k_khasm0_c.Location = New System.Drawing.Point(532, 92)
        Me.k_khasm0_c.Name = "k_khasm0_c"
        Me.k_khasm0_c.Size = New System.Drawing.Size(43, 20)
        Me.k_khasm0_c.TabIndex = 119
        Me.k_khasm0_c.Visible = False
        '
        'k_khasm0
        '
        Me.k_khasm0.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.k_khasm0.Location = New System.Drawing.Point(532, 72)
        Me.k_khasm0.Name = "k_khasm0"
        Me.k_khasm0.Size = New System.Drawing.Size(43, 20)
        Me.k_khasm0.TabIndex = 118
        Me.k_khasm0.Visible = False
        '
        'k_name0
        '
        Me.k_name0.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.k_name0.Location = New System.Drawing.Point(532, 32)
        Me.k_name0.Name = "k_name0"
        Me.k_name0.Size = New System.Drawing.Size(43, 20)
        Me.k_name0.TabIndex = 115
        Me.k_name0.Visible = False
        '
        'id_ky
        '
        Me.id_ky.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.id_ky.Location = New System.Drawing.Point(54, 20)
        Me.id_ky.Name = "id_ky"
        Me.id_ky.Size = New System.Drawing.Size(75, 20)
        Me.id_ky.TabIndex = 243
        '
        'ssm
        '
        Me.ssm.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ssm.Location = New System.Drawing.Point(280, 20)
        Me.ssm.Name = "ssm"
        Me.ssm.Size = New System.Drawing.Size(43, 20)
        Me.ssm.TabIndex = 245
        Me.ssm.Visible = False
        '
        'chk_raseed
        '
        Me.chk_raseed.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chk_raseed.Location = New System.Drawing.Point(329, 21)
        Me.chk_raseed.Name = "chk_raseed"
        Me.chk_raseed.Size = New System.Drawing.Size(43, 20)
        Me.chk_raseed.TabIndex = 244
        Me.chk_raseed.Visible = False
        '
        'touch
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(1067, 723)
        Me.Controls.Add(Me.Panel1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "touch"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.RightToLeftLayout = True
        Me.Text = " ,"
        Me.TopMost = True
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.k_n_nom.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.countt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sale_p.Properties, System.ComponentModel.ISupportInitialize).EndInit()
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
        Me.Panel2.PerformLayout()
        CType(Me.fs_khasm_c.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel1.PerformLayout()
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel5.ResumeLayout(False)
        CType(Me.TextEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.unit_count.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Split1.Panel1.ResumeLayout(False)
        Me.Split1.Panel1.PerformLayout()
        CType(Me.Split1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Split1.ResumeLayout(False)
        CType(Me.dg, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
