<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class props
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub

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

    Private DataSet1 As New System.Data.DataSet

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(props))
        Dim ListViewItem1 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("")
        Dim ListViewItem2 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("")
        Dim ListViewItem3 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("")
        Dim ListViewItem4 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("")
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.Button1 = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Button18 = New System.Windows.Forms.Button()
        Me.bak = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Button16 = New System.Windows.Forms.Button()
        Me.img_path = New System.Windows.Forms.TextBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.curncy = New System.Windows.Forms.TextBox()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.sub_curncy = New System.Windows.Forms.TextBox()
        Me.nombers = New System.Windows.Forms.ComboBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.a4 = New System.Windows.Forms.TextBox()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.units_list = New System.Windows.Forms.ListView()
        Me.ColumnHeader5 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader6 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.a2 = New System.Windows.Forms.TextBox()
        Me.a1 = New System.Windows.Forms.TextBox()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.Button10 = New System.Windows.Forms.Button()
        Me.box_list = New System.Windows.Forms.ListView()
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.stors_list = New System.Windows.Forms.ListView()
        Me.oto1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.stor_id = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.stor_name = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.AccID = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.oto = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.ofd = New System.Windows.Forms.OpenFileDialog()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.stor_id0 = New System.Windows.Forms.TextBox()
        Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.NavigationPane1 = New DevExpress.XtraBars.Navigation.NavigationPane()
        Me.NavigationPage1 = New DevExpress.XtraBars.Navigation.NavigationPage()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.taz = New System.Windows.Forms.TextBox()
        Me.Txte_image = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.copmpany_e = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.v_hed_3 = New System.Windows.Forms.CheckBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.v_hed_2 = New System.Windows.Forms.CheckBox()
        Me.v_hed_1 = New System.Windows.Forms.CheckBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Pic1 = New System.Windows.Forms.PictureBox()
        Me.ete = New System.Windows.Forms.TextBox()
        Me.copmpany_a = New System.Windows.Forms.TextBox()
        Me.Button14 = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Button15 = New System.Windows.Forms.Button()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.eta = New System.Windows.Forms.TextBox()
        Me.NavigationPage2 = New DevExpress.XtraBars.Navigation.NavigationPage()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.tax_e = New System.Windows.Forms.CheckBox()
        Me.tax_kind = New System.Windows.Forms.ComboBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.tax_file = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.tax_ok = New System.Windows.Forms.CheckBox()
        Me.tax_valu = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.NavigationPage3 = New DevExpress.XtraBars.Navigation.NavigationPage()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.fasl = New System.Windows.Forms.CheckBox()
        Me.rassed = New System.Windows.Forms.CheckBox()
        Me.separeat = New System.Windows.Forms.CheckBox()
        Me.NavigationPage4 = New DevExpress.XtraBars.Navigation.NavigationPage()
        Me.acount1 = New System.Windows.Forms.TextBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.acount4 = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.acount3 = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.acount2 = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.NavigationPage5 = New DevExpress.XtraBars.Navigation.NavigationPage()
        Me.a3 = New System.Windows.Forms.TextBox()
        Me.Button11 = New System.Windows.Forms.Button()
        Me.Button12 = New System.Windows.Forms.Button()
        Me.Button13 = New System.Windows.Forms.Button()
        Me.users_list = New System.Windows.Forms.ListView()
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Label7 = New System.Windows.Forms.Label()
        Me.NavigationPage6 = New DevExpress.XtraBars.Navigation.NavigationPage()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.miz_tall = New System.Windows.Forms.TextBox()
        Me.miz_ok = New System.Windows.Forms.CheckBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.miz_wzn = New System.Windows.Forms.TextBox()
        Me.miz_code = New System.Windows.Forms.TextBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.miz_begn = New System.Windows.Forms.TextBox()
        Me.NavigationPage7 = New DevExpress.XtraBars.Navigation.NavigationPage()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.use_serial = New System.Windows.Forms.CheckBox()
        Me.g_cost = New DevExpress.XtraEditors.RadioGroup()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.p_cost = New DevExpress.XtraEditors.RadioGroup()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.lbl_sale3 = New System.Windows.Forms.TextBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.lbl_sale2 = New System.Windows.Forms.TextBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.lbl_sale1 = New System.Windows.Forms.TextBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.ent_cost = New DevExpress.XtraEditors.RadioGroup()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Button35 = New System.Windows.Forms.Button()
        Me.Button17 = New System.Windows.Forms.Button()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Panel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NavigationPane1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.NavigationPane1.SuspendLayout()
        Me.NavigationPage1.SuspendLayout()
        CType(Me.Pic1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.NavigationPage2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.NavigationPage3.SuspendLayout()
        Me.NavigationPage4.SuspendLayout()
        Me.NavigationPage5.SuspendLayout()
        Me.NavigationPage6.SuspendLayout()
        Me.NavigationPage7.SuspendLayout()
        CType(Me.g_cost.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.p_cost.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox4.SuspendLayout()
        CType(Me.ent_cost.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.SteelBlue
        Me.Panel1.Controls.Add(Me.Label20)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1031, 43)
        Me.Panel1.TabIndex = 19
        '
        'Label20
        '
        Me.Label20.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.Font = New System.Drawing.Font("justagain DIN", 18.0!)
        Me.Label20.ForeColor = System.Drawing.Color.White
        Me.Label20.Location = New System.Drawing.Point(729, 3)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(290, 36)
        Me.Label20.TabIndex = 89
        Me.Label20.Text = "الإعدادات الأساسية للبرنامج "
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
        Me.ImageList1.Images.SetKeyName(23, "barcode.png")
        '
        'Button1
        '
        Me.Button1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button1.BackColor = System.Drawing.SystemColors.Control
        Me.Button1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.Button1.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button1.ImageIndex = 2
        Me.Button1.ImageList = Me.ImageList1
        Me.Button1.Location = New System.Drawing.Point(185, 8)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(130, 39)
        Me.Button1.TabIndex = 40
        Me.Button1.Text = "حفظ و إغلاق "
        Me.Button1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button1.UseVisualStyleBackColor = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.Button18)
        Me.GroupBox1.Controls.Add(Me.bak)
        Me.GroupBox1.Controls.Add(Me.Label16)
        Me.GroupBox1.Controls.Add(Me.Button16)
        Me.GroupBox1.Controls.Add(Me.img_path)
        Me.GroupBox1.Location = New System.Drawing.Point(314, 20)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(469, 105)
        Me.GroupBox1.TabIndex = 108
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "مسارات"
        '
        'Label10
        '
        Me.Label10.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.Label10.Location = New System.Drawing.Point(367, 66)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(98, 14)
        Me.Label10.TabIndex = 252
        Me.Label10.Text = "النسخة الإحتياطية"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Button18
        '
        Me.Button18.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button18.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button18.ImageList = Me.ImageList1
        Me.Button18.Location = New System.Drawing.Point(23, 59)
        Me.Button18.Name = "Button18"
        Me.Button18.Size = New System.Drawing.Size(30, 24)
        Me.Button18.TabIndex = 251
        Me.Button18.Text = "......"
        Me.Button18.UseVisualStyleBackColor = True
        '
        'bak
        '
        Me.bak.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.bak.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.bak.Location = New System.Drawing.Point(59, 59)
        Me.bak.Name = "bak"
        Me.bak.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.bak.Size = New System.Drawing.Size(302, 24)
        Me.bak.TabIndex = 250
        Me.bak.Text = "ddd."
        '
        'Label16
        '
        Me.Label16.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.Label16.Location = New System.Drawing.Point(367, 34)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(96, 14)
        Me.Label16.TabIndex = 245
        Me.Label16.Text = "مسار صورة الصنف"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Button16
        '
        Me.Button16.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button16.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button16.ImageList = Me.ImageList1
        Me.Button16.Location = New System.Drawing.Point(23, 27)
        Me.Button16.Name = "Button16"
        Me.Button16.Size = New System.Drawing.Size(30, 24)
        Me.Button16.TabIndex = 244
        Me.Button16.Text = "......"
        Me.Button16.UseVisualStyleBackColor = True
        '
        'img_path
        '
        Me.img_path.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.img_path.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.img_path.Location = New System.Drawing.Point(59, 27)
        Me.img_path.Name = "img_path"
        Me.img_path.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.img_path.Size = New System.Drawing.Size(302, 24)
        Me.img_path.TabIndex = 243
        Me.img_path.Text = "ddd."
        '
        'GroupBox2
        '
        Me.GroupBox2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox2.Controls.Add(Me.LabelControl8)
        Me.GroupBox2.Controls.Add(Me.curncy)
        Me.GroupBox2.Controls.Add(Me.LabelControl7)
        Me.GroupBox2.Controls.Add(Me.sub_curncy)
        Me.GroupBox2.Controls.Add(Me.nombers)
        Me.GroupBox2.Controls.Add(Me.Label11)
        Me.GroupBox2.Location = New System.Drawing.Point(314, 131)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(469, 108)
        Me.GroupBox2.TabIndex = 249
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "اسم العملة للدولة"
        '
        'LabelControl8
        '
        Me.LabelControl8.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelControl8.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.LabelControl8.Appearance.Options.UseFont = True
        Me.LabelControl8.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl8.Location = New System.Drawing.Point(212, 36)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(58, 14)
        Me.LabelControl8.TabIndex = 233
        Me.LabelControl8.Text = "كسر العملة"
        '
        'curncy
        '
        Me.curncy.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.curncy.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.curncy.Location = New System.Drawing.Point(278, 31)
        Me.curncy.Name = "curncy"
        Me.curncy.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.curncy.Size = New System.Drawing.Size(100, 22)
        Me.curncy.TabIndex = 230
        Me.curncy.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LabelControl7
        '
        Me.LabelControl7.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelControl7.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.LabelControl7.Appearance.Options.UseFont = True
        Me.LabelControl7.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl7.Location = New System.Drawing.Point(381, 36)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(49, 14)
        Me.LabelControl7.TabIndex = 231
        Me.LabelControl7.Text = "نوع العملة"
        '
        'sub_curncy
        '
        Me.sub_curncy.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.sub_curncy.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.sub_curncy.Location = New System.Drawing.Point(154, 31)
        Me.sub_curncy.Name = "sub_curncy"
        Me.sub_curncy.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.sub_curncy.Size = New System.Drawing.Size(53, 22)
        Me.sub_curncy.TabIndex = 232
        Me.sub_curncy.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'nombers
        '
        Me.nombers.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.nombers.BackColor = System.Drawing.SystemColors.Control
        Me.nombers.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.nombers.FormattingEnabled = True
        Me.nombers.Items.AddRange(New Object() {"عربية", "إنجليزية"})
        Me.nombers.Location = New System.Drawing.Point(278, 59)
        Me.nombers.Name = "nombers"
        Me.nombers.Size = New System.Drawing.Size(100, 24)
        Me.nombers.TabIndex = 225
        '
        'Label11
        '
        Me.Label11.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.Label11.Location = New System.Drawing.Point(384, 66)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(68, 14)
        Me.Label11.TabIndex = 226
        Me.Label11.Text = "شكل الأرقام"
        '
        'a4
        '
        Me.a4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.a4.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.a4.Location = New System.Drawing.Point(742, 220)
        Me.a4.Name = "a4"
        Me.a4.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.a4.Size = New System.Drawing.Size(58, 24)
        Me.a4.TabIndex = 102
        Me.a4.Visible = False
        '
        'Button4
        '
        Me.Button4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button4.BackColor = System.Drawing.SystemColors.Control
        Me.Button4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button4.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.Button4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button4.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button4.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button4.ImageIndex = 4
        Me.Button4.ImageList = Me.ImageList1
        Me.Button4.Location = New System.Drawing.Point(650, 246)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(113, 39)
        Me.Button4.TabIndex = 99
        Me.Button4.Text = "جديد"
        Me.Button4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button4.UseVisualStyleBackColor = False
        '
        'Button5
        '
        Me.Button5.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button5.BackColor = System.Drawing.SystemColors.Control
        Me.Button5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button5.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.Button5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button5.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button5.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button5.ImageIndex = 16
        Me.Button5.ImageList = Me.ImageList1
        Me.Button5.Location = New System.Drawing.Point(650, 290)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(113, 39)
        Me.Button5.TabIndex = 100
        Me.Button5.Text = "تعديل"
        Me.Button5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button5.UseVisualStyleBackColor = False
        '
        'Button6
        '
        Me.Button6.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button6.BackColor = System.Drawing.SystemColors.Control
        Me.Button6.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button6.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.Button6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button6.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button6.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button6.ImageIndex = 10
        Me.Button6.ImageList = Me.ImageList1
        Me.Button6.Location = New System.Drawing.Point(650, 334)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(113, 39)
        Me.Button6.TabIndex = 101
        Me.Button6.Text = "حذف"
        Me.Button6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button6.UseVisualStyleBackColor = False
        '
        'units_list
        '
        Me.units_list.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.units_list.BackColor = System.Drawing.SystemColors.Window
        Me.units_list.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader5, Me.ColumnHeader6})
        Me.units_list.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.units_list.ForeColor = System.Drawing.SystemColors.WindowFrame
        Me.units_list.FullRowSelect = True
        Me.units_list.GridLines = True
        Me.units_list.Items.AddRange(New System.Windows.Forms.ListViewItem() {ListViewItem1})
        Me.units_list.Location = New System.Drawing.Point(769, 246)
        Me.units_list.MultiSelect = False
        Me.units_list.Name = "units_list"
        Me.units_list.RightToLeftLayout = True
        Me.units_list.Size = New System.Drawing.Size(234, 127)
        Me.units_list.TabIndex = 6
        Me.units_list.UseCompatibleStateImageBehavior = False
        Me.units_list.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = ""
        Me.ColumnHeader5.Width = 0
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "اسم الوحدة"
        Me.ColumnHeader6.Width = 200
        '
        'a2
        '
        Me.a2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.a2.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.a2.Location = New System.Drawing.Point(650, 20)
        Me.a2.Name = "a2"
        Me.a2.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.a2.Size = New System.Drawing.Size(58, 24)
        Me.a2.TabIndex = 86
        Me.a2.Visible = False
        '
        'a1
        '
        Me.a1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.a1.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.a1.Location = New System.Drawing.Point(382, 14)
        Me.a1.Name = "a1"
        Me.a1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.a1.Size = New System.Drawing.Size(58, 24)
        Me.a1.TabIndex = 85
        Me.a1.Visible = False
        '
        'Button8
        '
        Me.Button8.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button8.BackColor = System.Drawing.SystemColors.Control
        Me.Button8.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button8.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.Button8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button8.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button8.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button8.ImageIndex = 4
        Me.Button8.ImageList = Me.ImageList1
        Me.Button8.Location = New System.Drawing.Point(650, 54)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(113, 39)
        Me.Button8.TabIndex = 77
        Me.Button8.Text = "جديد"
        Me.Button8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button8.UseVisualStyleBackColor = False
        '
        'Button9
        '
        Me.Button9.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button9.BackColor = System.Drawing.SystemColors.Control
        Me.Button9.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button9.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.Button9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button9.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button9.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button9.ImageIndex = 16
        Me.Button9.ImageList = Me.ImageList1
        Me.Button9.Location = New System.Drawing.Point(650, 98)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(113, 39)
        Me.Button9.TabIndex = 78
        Me.Button9.Text = "تعديل"
        Me.Button9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button9.UseVisualStyleBackColor = False
        '
        'Button10
        '
        Me.Button10.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button10.BackColor = System.Drawing.SystemColors.Control
        Me.Button10.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button10.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.Button10.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button10.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button10.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button10.ImageIndex = 10
        Me.Button10.ImageList = Me.ImageList1
        Me.Button10.Location = New System.Drawing.Point(650, 142)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(113, 39)
        Me.Button10.TabIndex = 79
        Me.Button10.Text = "حذف"
        Me.Button10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button10.UseVisualStyleBackColor = False
        '
        'box_list
        '
        Me.box_list.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.box_list.BackColor = System.Drawing.SystemColors.Window
        Me.box_list.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader3, Me.ColumnHeader1})
        Me.box_list.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.box_list.ForeColor = System.Drawing.SystemColors.WindowFrame
        Me.box_list.FullRowSelect = True
        Me.box_list.GridLines = True
        Me.box_list.Items.AddRange(New System.Windows.Forms.ListViewItem() {ListViewItem2})
        Me.box_list.Location = New System.Drawing.Point(769, 54)
        Me.box_list.MultiSelect = False
        Me.box_list.Name = "box_list"
        Me.box_list.RightToLeftLayout = True
        Me.box_list.Size = New System.Drawing.Size(234, 127)
        Me.box_list.TabIndex = 4
        Me.box_list.UseCompatibleStateImageBehavior = False
        Me.box_list.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Width = 0
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "اسم الخزينة"
        Me.ColumnHeader1.Width = 200
        '
        'Button2
        '
        Me.Button2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button2.BackColor = System.Drawing.SystemColors.Control
        Me.Button2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button2.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button2.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button2.ImageIndex = 4
        Me.Button2.ImageList = Me.ImageList1
        Me.Button2.Location = New System.Drawing.Point(263, 50)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(113, 39)
        Me.Button2.TabIndex = 73
        Me.Button2.Text = "جديد"
        Me.Button2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button2.UseVisualStyleBackColor = False
        '
        'Button3
        '
        Me.Button3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button3.BackColor = System.Drawing.SystemColors.Control
        Me.Button3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button3.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.Button3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button3.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button3.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button3.ImageIndex = 16
        Me.Button3.ImageList = Me.ImageList1
        Me.Button3.Location = New System.Drawing.Point(263, 94)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(113, 39)
        Me.Button3.TabIndex = 74
        Me.Button3.Text = "تعديل"
        Me.Button3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button3.UseVisualStyleBackColor = False
        '
        'Button7
        '
        Me.Button7.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button7.BackColor = System.Drawing.SystemColors.Control
        Me.Button7.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button7.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.Button7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button7.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button7.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button7.ImageIndex = 10
        Me.Button7.ImageList = Me.ImageList1
        Me.Button7.Location = New System.Drawing.Point(263, 138)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(113, 39)
        Me.Button7.TabIndex = 75
        Me.Button7.Text = "حذف"
        Me.Button7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button7.UseVisualStyleBackColor = False
        '
        'stors_list
        '
        Me.stors_list.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.stors_list.BackColor = System.Drawing.SystemColors.Window
        Me.stors_list.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.oto1, Me.stor_id, Me.stor_name, Me.AccID})
        Me.stors_list.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.stors_list.ForeColor = System.Drawing.SystemColors.WindowFrame
        Me.stors_list.FullRowSelect = True
        Me.stors_list.GridLines = True
        Me.stors_list.Items.AddRange(New System.Windows.Forms.ListViewItem() {ListViewItem3})
        Me.stors_list.Location = New System.Drawing.Point(382, 50)
        Me.stors_list.MultiSelect = False
        Me.stors_list.Name = "stors_list"
        Me.stors_list.RightToLeftLayout = True
        Me.stors_list.Size = New System.Drawing.Size(234, 127)
        Me.stors_list.TabIndex = 3
        Me.stors_list.UseCompatibleStateImageBehavior = False
        Me.stors_list.View = System.Windows.Forms.View.Details
        '
        'oto1
        '
        Me.oto1.Text = ""
        Me.oto1.Width = 0
        '
        'stor_id
        '
        Me.stor_id.Text = "stor_id"
        Me.stor_id.Width = 0
        '
        'stor_name
        '
        Me.stor_name.Text = "اسم المخزن"
        Me.stor_name.Width = 200
        '
        'AccID
        '
        Me.AccID.Width = 0
        '
        'Label6
        '
        Me.Label6.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label6.Font = New System.Drawing.Font("justagain DIN", 14.25!)
        Me.Label6.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label6.Location = New System.Drawing.Point(755, 19)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(253, 41)
        Me.Label6.TabIndex = 71
        Me.Label6.Text = "1- تكويد الصناديق الخزائن / البنوك"
        '
        'Label5
        '
        Me.Label5.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label5.Font = New System.Drawing.Font("justagain DIN", 14.25!)
        Me.Label5.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label5.Location = New System.Drawing.Point(419, 15)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(208, 41)
        Me.Label5.TabIndex = 70
        Me.Label5.Text = "2- تكويد المخازن /الفروع"
        '
        'oto
        '
        Me.oto.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.oto.Font = New System.Drawing.Font("Tahoma", 5.0!)
        Me.oto.Location = New System.Drawing.Point(295, 3)
        Me.oto.Name = "oto"
        Me.oto.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.oto.Size = New System.Drawing.Size(58, 16)
        Me.oto.TabIndex = 96
        '
        'Label18
        '
        Me.Label18.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label18.Font = New System.Drawing.Font("justagain DIN", 14.25!)
        Me.Label18.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label18.Location = New System.Drawing.Point(800, 211)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(208, 41)
        Me.Label18.TabIndex = 97
        Me.Label18.Text = "3- تكويد وحدات الأصناف"
        '
        'Label9
        '
        Me.Label9.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label9.Font = New System.Drawing.Font("justagain DIN", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(168, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.Label9.Location = New System.Drawing.Point(810, 13)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(208, 41)
        Me.Label9.TabIndex = 55
        Me.Label9.Text = "بيانات المحل أو المنشأة"
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'stor_id0
        '
        Me.stor_id0.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.stor_id0.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.stor_id0.Location = New System.Drawing.Point(318, 14)
        Me.stor_id0.Name = "stor_id0"
        Me.stor_id0.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.stor_id0.Size = New System.Drawing.Size(58, 24)
        Me.stor_id0.TabIndex = 258
        Me.stor_id0.Visible = False
        '
        'BarManager1
        '
        Me.BarManager1.DockControls.Add(Me.barDockControlTop)
        Me.BarManager1.DockControls.Add(Me.barDockControlBottom)
        Me.BarManager1.DockControls.Add(Me.barDockControlLeft)
        Me.BarManager1.DockControls.Add(Me.barDockControlRight)
        Me.BarManager1.Form = Me
        Me.BarManager1.MaxItemId = 0
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlTop.Manager = Me.BarManager1
        Me.barDockControlTop.Size = New System.Drawing.Size(1031, 0)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 568)
        Me.barDockControlBottom.Manager = Me.BarManager1
        Me.barDockControlBottom.Size = New System.Drawing.Size(1031, 0)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlLeft.Manager = Me.BarManager1
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 568)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(1031, 0)
        Me.barDockControlRight.Manager = Me.BarManager1
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 568)
        '
        'NavigationPane1
        '
        Me.NavigationPane1.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.NavigationPane1.Appearance.Options.UseFont = True
        Me.NavigationPane1.AppearanceButton.Hovered.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NavigationPane1.AppearanceButton.Hovered.Options.UseFont = True
        Me.NavigationPane1.AppearanceButton.Normal.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.NavigationPane1.AppearanceButton.Normal.Options.UseFont = True
        Me.NavigationPane1.AppearanceButton.Pressed.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NavigationPane1.AppearanceButton.Pressed.ForeColor = System.Drawing.Color.Maroon
        Me.NavigationPane1.AppearanceButton.Pressed.Options.UseFont = True
        Me.NavigationPane1.AppearanceButton.Pressed.Options.UseForeColor = True
        Me.NavigationPane1.Controls.Add(Me.NavigationPage1)
        Me.NavigationPane1.Controls.Add(Me.NavigationPage2)
        Me.NavigationPane1.Controls.Add(Me.NavigationPage3)
        Me.NavigationPane1.Controls.Add(Me.NavigationPage4)
        Me.NavigationPane1.Controls.Add(Me.NavigationPage5)
        Me.NavigationPane1.Controls.Add(Me.NavigationPage6)
        Me.NavigationPane1.Controls.Add(Me.NavigationPage7)
        Me.NavigationPane1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.NavigationPane1.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.NavigationPane1.Location = New System.Drawing.Point(0, 43)
        Me.NavigationPane1.Name = "NavigationPane1"
        Me.NavigationPane1.PageProperties.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NavigationPane1.PageProperties.AppearanceCaption.Options.UseFont = True
        Me.NavigationPane1.Pages.AddRange(New DevExpress.XtraBars.Navigation.NavigationPageBase() {Me.NavigationPage1, Me.NavigationPage4, Me.NavigationPage5, Me.NavigationPage7, Me.NavigationPage2, Me.NavigationPage6, Me.NavigationPage3})
        Me.NavigationPane1.RegularSize = New System.Drawing.Size(1031, 469)
        Me.NavigationPane1.SelectedPage = Me.NavigationPage1
        Me.NavigationPane1.Size = New System.Drawing.Size(1031, 469)
        Me.NavigationPane1.TabIndex = 253
        Me.NavigationPane1.Text = "NavigationPane1"
        '
        'NavigationPage1
        '
        Me.NavigationPage1.Caption = "اسم المحل أو المنشأة"
        Me.NavigationPage1.Controls.Add(Me.Label36)
        Me.NavigationPage1.Controls.Add(Me.taz)
        Me.NavigationPage1.Controls.Add(Me.Txte_image)
        Me.NavigationPage1.Controls.Add(Me.Label23)
        Me.NavigationPage1.Controls.Add(Me.Label22)
        Me.NavigationPage1.Controls.Add(Me.copmpany_e)
        Me.NavigationPage1.Controls.Add(Me.Label4)
        Me.NavigationPage1.Controls.Add(Me.v_hed_3)
        Me.NavigationPage1.Controls.Add(Me.Label19)
        Me.NavigationPage1.Controls.Add(Me.v_hed_2)
        Me.NavigationPage1.Controls.Add(Me.v_hed_1)
        Me.NavigationPage1.Controls.Add(Me.Label3)
        Me.NavigationPage1.Controls.Add(Me.Pic1)
        Me.NavigationPage1.Controls.Add(Me.ete)
        Me.NavigationPage1.Controls.Add(Me.copmpany_a)
        Me.NavigationPage1.Controls.Add(Me.Button14)
        Me.NavigationPage1.Controls.Add(Me.Label1)
        Me.NavigationPage1.Controls.Add(Me.Button15)
        Me.NavigationPage1.Controls.Add(Me.Label17)
        Me.NavigationPage1.Controls.Add(Me.eta)
        Me.NavigationPage1.Image = CType(resources.GetObject("NavigationPage1.Image"), System.Drawing.Image)
        Me.NavigationPage1.Name = "NavigationPage1"
        Me.NavigationPage1.Properties.ShowMode = DevExpress.XtraBars.Navigation.ItemShowMode.Text
        Me.NavigationPage1.Size = New System.Drawing.Size(804, 409)
        '
        'Label36
        '
        Me.Label36.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label36.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.Label36.Location = New System.Drawing.Point(447, 200)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(288, 17)
        Me.Label36.TabIndex = 276
        Me.Label36.Text = "تذييل الفاتورة ( سطر أسفل الفاتورة )"
        '
        'taz
        '
        Me.taz.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.taz.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.taz.Location = New System.Drawing.Point(8, 220)
        Me.taz.Multiline = True
        Me.taz.Name = "taz"
        Me.taz.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.taz.Size = New System.Drawing.Size(724, 49)
        Me.taz.TabIndex = 275
        '
        'Txte_image
        '
        Me.Txte_image.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Txte_image.BackColor = System.Drawing.SystemColors.Control
        Me.Txte_image.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Txte_image.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.Txte_image.Location = New System.Drawing.Point(235, 187)
        Me.Txte_image.Name = "Txte_image"
        Me.Txte_image.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Txte_image.Size = New System.Drawing.Size(280, 13)
        Me.Txte_image.TabIndex = 274
        '
        'Label23
        '
        Me.Label23.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label23.Font = New System.Drawing.Font("justagain DIN", 12.0!)
        Me.Label23.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label23.Location = New System.Drawing.Point(565, 18)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(171, 27)
        Me.Label23.TabIndex = 258
        Me.Label23.Text = "بيانات المحل أو المنشأة"
        '
        'Label22
        '
        Me.Label22.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label22.Font = New System.Drawing.Font("justagain DIN", 12.0!)
        Me.Label22.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label22.Location = New System.Drawing.Point(539, 272)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(197, 27)
        Me.Label22.TabIndex = 257
        Me.Label22.Text = "إظهار الترويسه والتذييل في"
        '
        'copmpany_e
        '
        Me.copmpany_e.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.copmpany_e.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.copmpany_e.Location = New System.Drawing.Point(11, 61)
        Me.copmpany_e.Name = "copmpany_e"
        Me.copmpany_e.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.copmpany_e.Size = New System.Drawing.Size(240, 24)
        Me.copmpany_e.TabIndex = 250
        Me.copmpany_e.Text = "0"
        Me.copmpany_e.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label4
        '
        Me.Label4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.Label4.Location = New System.Drawing.Point(491, 88)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(244, 17)
        Me.Label4.TabIndex = 67
        Me.Label4.Text = "بيانات الاتصال ( مثل العنوان والتلفون...."
        '
        'v_hed_3
        '
        Me.v_hed_3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.v_hed_3.AutoSize = True
        Me.v_hed_3.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.v_hed_3.Location = New System.Drawing.Point(663, 346)
        Me.v_hed_3.Name = "v_hed_3"
        Me.v_hed_3.Size = New System.Drawing.Size(69, 18)
        Me.v_hed_3.TabIndex = 256
        Me.v_hed_3.Text = "السندات"
        Me.v_hed_3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.v_hed_3.UseVisualStyleBackColor = True
        '
        'Label19
        '
        Me.Label19.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label19.Font = New System.Drawing.Font("justagain DIN", 12.0!)
        Me.Label19.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(168, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.Label19.Location = New System.Drawing.Point(378, 33)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(47, 27)
        Me.Label19.TabIndex = 103
        Me.Label19.Text = "الشعار"
        '
        'v_hed_2
        '
        Me.v_hed_2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.v_hed_2.AutoSize = True
        Me.v_hed_2.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.v_hed_2.Location = New System.Drawing.Point(635, 324)
        Me.v_hed_2.Name = "v_hed_2"
        Me.v_hed_2.Size = New System.Drawing.Size(97, 18)
        Me.v_hed_2.TabIndex = 255
        Me.v_hed_2.Text = "عروض الأسعار"
        Me.v_hed_2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.v_hed_2.UseVisualStyleBackColor = True
        '
        'v_hed_1
        '
        Me.v_hed_1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.v_hed_1.AutoSize = True
        Me.v_hed_1.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.v_hed_1.Location = New System.Drawing.Point(674, 302)
        Me.v_hed_1.Name = "v_hed_1"
        Me.v_hed_1.Size = New System.Drawing.Size(58, 18)
        Me.v_hed_1.TabIndex = 254
        Me.v_hed_1.Text = "الفواتير"
        Me.v_hed_1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.v_hed_1.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.Label3.Location = New System.Drawing.Point(660, 45)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(75, 17)
        Me.Label3.TabIndex = 45
        Me.Label3.Text = "الاسم "
        '
        'Pic1
        '
        Me.Pic1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Pic1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pic1.Location = New System.Drawing.Point(266, 63)
        Me.Pic1.Name = "Pic1"
        Me.Pic1.Size = New System.Drawing.Size(155, 118)
        Me.Pic1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Pic1.TabIndex = 104
        Me.Pic1.TabStop = False
        '
        'ete
        '
        Me.ete.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ete.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.ete.Location = New System.Drawing.Point(11, 107)
        Me.ete.Multiline = True
        Me.ete.Name = "ete"
        Me.ete.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.ete.Size = New System.Drawing.Size(240, 73)
        Me.ete.TabIndex = 252
        Me.ete.Text = "0"
        Me.ete.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'copmpany_a
        '
        Me.copmpany_a.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.copmpany_a.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.copmpany_a.Location = New System.Drawing.Point(492, 62)
        Me.copmpany_a.Name = "copmpany_a"
        Me.copmpany_a.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.copmpany_a.Size = New System.Drawing.Size(240, 24)
        Me.copmpany_a.TabIndex = 0
        '
        'Button14
        '
        Me.Button14.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button14.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button14.ImageIndex = 19
        Me.Button14.ImageList = Me.ImageList1
        Me.Button14.Location = New System.Drawing.Point(427, 145)
        Me.Button14.Name = "Button14"
        Me.Button14.Size = New System.Drawing.Size(44, 36)
        Me.Button14.TabIndex = 105
        Me.Button14.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.Label1.Location = New System.Drawing.Point(7, 44)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(115, 17)
        Me.Label1.TabIndex = 251
        Me.Label1.Text = "Company name"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Button15
        '
        Me.Button15.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button15.ImageIndex = 20
        Me.Button15.ImageList = Me.ImageList1
        Me.Button15.Location = New System.Drawing.Point(427, 63)
        Me.Button15.Name = "Button15"
        Me.Button15.Size = New System.Drawing.Size(44, 42)
        Me.Button15.TabIndex = 106
        Me.Button15.UseVisualStyleBackColor = True
        '
        'Label17
        '
        Me.Label17.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label17.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.Label17.Location = New System.Drawing.Point(11, 87)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(240, 17)
        Me.Label17.TabIndex = 253
        Me.Label17.Text = "Details"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'eta
        '
        Me.eta.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.eta.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.eta.Location = New System.Drawing.Point(492, 108)
        Me.eta.Multiline = True
        Me.eta.Name = "eta"
        Me.eta.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.eta.Size = New System.Drawing.Size(240, 73)
        Me.eta.TabIndex = 66
        '
        'NavigationPage2
        '
        Me.NavigationPage2.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NavigationPage2.Appearance.Options.UseFont = True
        Me.NavigationPage2.Caption = "إعدادات الضريبة"
        Me.NavigationPage2.Controls.Add(Me.GroupBox3)
        Me.NavigationPage2.Image = CType(resources.GetObject("NavigationPage2.Image"), System.Drawing.Image)
        Me.NavigationPage2.Name = "NavigationPage2"
        Me.NavigationPage2.Properties.ShowMode = DevExpress.XtraBars.Navigation.ItemShowMode.Text
        Me.NavigationPage2.Size = New System.Drawing.Size(1031, 469)
        '
        'GroupBox3
        '
        Me.GroupBox3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox3.Controls.Add(Me.tax_e)
        Me.GroupBox3.Controls.Add(Me.tax_kind)
        Me.GroupBox3.Controls.Add(Me.Label21)
        Me.GroupBox3.Controls.Add(Me.tax_file)
        Me.GroupBox3.Controls.Add(Me.Label8)
        Me.GroupBox3.Controls.Add(Me.tax_ok)
        Me.GroupBox3.Controls.Add(Me.tax_valu)
        Me.GroupBox3.Controls.Add(Me.Label2)
        Me.GroupBox3.Location = New System.Drawing.Point(561, 22)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(445, 162)
        Me.GroupBox3.TabIndex = 233
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "الضريبة"
        '
        'tax_e
        '
        Me.tax_e.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tax_e.AutoSize = True
        Me.tax_e.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.tax_e.Location = New System.Drawing.Point(58, 127)
        Me.tax_e.Name = "tax_e"
        Me.tax_e.Size = New System.Drawing.Size(256, 18)
        Me.tax_e.TabIndex = 251
        Me.tax_e.Text = "إعفاء الأصناف الصفرية في المشتريات عند البيع"
        Me.tax_e.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.tax_e.UseVisualStyleBackColor = True
        '
        'tax_kind
        '
        Me.tax_kind.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tax_kind.BackColor = System.Drawing.SystemColors.Control
        Me.tax_kind.DisplayMember = "الإستحقاق"
        Me.tax_kind.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.tax_kind.Enabled = False
        Me.tax_kind.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.tax_kind.FormattingEnabled = True
        Me.tax_kind.ItemHeight = 14
        Me.tax_kind.Items.AddRange(New Object() {"الإستحقاق", "مقابل النقد"})
        Me.tax_kind.Location = New System.Drawing.Point(175, 99)
        Me.tax_kind.Name = "tax_kind"
        Me.tax_kind.Size = New System.Drawing.Size(137, 22)
        Me.tax_kind.TabIndex = 250
        Me.tax_kind.TabStop = False
        '
        'Label21
        '
        Me.Label21.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.Label21.Location = New System.Drawing.Point(313, 106)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(120, 14)
        Me.Label21.TabIndex = 249
        Me.Label21.Text = "المحاسبة على اساس"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tax_file
        '
        Me.tax_file.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tax_file.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.tax_file.Location = New System.Drawing.Point(175, 46)
        Me.tax_file.Name = "tax_file"
        Me.tax_file.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.tax_file.Size = New System.Drawing.Size(137, 24)
        Me.tax_file.TabIndex = 246
        Me.tax_file.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label8
        '
        Me.Label8.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.Label8.Location = New System.Drawing.Point(314, 77)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(72, 14)
        Me.Label8.TabIndex = 247
        Me.Label8.Text = "نسبة الضريبة"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tax_ok
        '
        Me.tax_ok.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tax_ok.AutoSize = True
        Me.tax_ok.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.tax_ok.Location = New System.Drawing.Point(160, 23)
        Me.tax_ok.Name = "tax_ok"
        Me.tax_ok.Size = New System.Drawing.Size(153, 18)
        Me.tax_ok.TabIndex = 234
        Me.tax_ok.Text = "تفعيل الضريبة في البرنامج"
        Me.tax_ok.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.tax_ok.UseVisualStyleBackColor = True
        '
        'tax_valu
        '
        Me.tax_valu.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tax_valu.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.tax_valu.Location = New System.Drawing.Point(272, 72)
        Me.tax_valu.Name = "tax_valu"
        Me.tax_valu.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.tax_valu.Size = New System.Drawing.Size(40, 24)
        Me.tax_valu.TabIndex = 248
        Me.tax_valu.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label2
        '
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.Label2.Location = New System.Drawing.Point(313, 51)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(99, 14)
        Me.Label2.TabIndex = 246
        Me.Label2.Text = "رقم الملف الضريبي"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'NavigationPage3
        '
        Me.NavigationPage3.Caption = "إعدادات أخرى"
        Me.NavigationPage3.Controls.Add(Me.Label38)
        Me.NavigationPage3.Controls.Add(Me.fasl)
        Me.NavigationPage3.Controls.Add(Me.rassed)
        Me.NavigationPage3.Controls.Add(Me.separeat)
        Me.NavigationPage3.Controls.Add(Me.GroupBox1)
        Me.NavigationPage3.Controls.Add(Me.GroupBox2)
        Me.NavigationPage3.Image = CType(resources.GetObject("NavigationPage3.Image"), System.Drawing.Image)
        Me.NavigationPage3.Name = "NavigationPage3"
        Me.NavigationPage3.Properties.ShowMode = DevExpress.XtraBars.Navigation.ItemShowMode.Text
        Me.NavigationPage3.Size = New System.Drawing.Size(804, 409)
        '
        'Label38
        '
        Me.Label38.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label38.Font = New System.Drawing.Font("justagain DIN", 12.0!)
        Me.Label38.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label38.Location = New System.Drawing.Point(451, 340)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(316, 30)
        Me.Label38.TabIndex = 268
        Me.Label38.Text = "هذا الاختيار ليس له تأثير على ترصيد المحاسبة العامة"
        '
        'fasl
        '
        Me.fasl.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.fasl.AutoSize = True
        Me.fasl.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.fasl.Location = New System.Drawing.Point(365, 319)
        Me.fasl.Name = "fasl"
        Me.fasl.Size = New System.Drawing.Size(418, 18)
        Me.fasl.TabIndex = 252
        Me.fasl.Text = "فصل السنوات ( يتم ترصيد العملاء والموردون والبضاعة في بداية كل سنة مالية )"
        Me.fasl.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.fasl.UseVisualStyleBackColor = True
        '
        'rassed
        '
        Me.rassed.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rassed.AutoSize = True
        Me.rassed.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.rassed.Location = New System.Drawing.Point(611, 295)
        Me.rassed.Name = "rassed"
        Me.rassed.Size = New System.Drawing.Size(172, 18)
        Me.rassed.TabIndex = 251
        Me.rassed.Text = "السماح بالبيع عند نفاذ الرصيد"
        Me.rassed.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.rassed.UseVisualStyleBackColor = True
        '
        'separeat
        '
        Me.separeat.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.separeat.AutoSize = True
        Me.separeat.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.separeat.Location = New System.Drawing.Point(462, 262)
        Me.separeat.Name = "separeat"
        Me.separeat.Size = New System.Drawing.Size(321, 18)
        Me.separeat.TabIndex = 250
        Me.separeat.Text = "إعادة الترقيم أليا مع بداية كل سنة  لجميع السندات والفواتير"
        Me.separeat.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.separeat.UseVisualStyleBackColor = True
        '
        'NavigationPage4
        '
        Me.NavigationPage4.Caption = "الصناديق - المخازن - الوحدات"
        Me.NavigationPage4.Controls.Add(Me.Button8)
        Me.NavigationPage4.Controls.Add(Me.stors_list)
        Me.NavigationPage4.Controls.Add(Me.box_list)
        Me.NavigationPage4.Controls.Add(Me.acount1)
        Me.NavigationPage4.Controls.Add(Me.Label29)
        Me.NavigationPage4.Controls.Add(Me.Label15)
        Me.NavigationPage4.Controls.Add(Me.acount4)
        Me.NavigationPage4.Controls.Add(Me.Label14)
        Me.NavigationPage4.Controls.Add(Me.acount3)
        Me.NavigationPage4.Controls.Add(Me.Label13)
        Me.NavigationPage4.Controls.Add(Me.acount2)
        Me.NavigationPage4.Controls.Add(Me.Label12)
        Me.NavigationPage4.Controls.Add(Me.Label6)
        Me.NavigationPage4.Controls.Add(Me.stor_id0)
        Me.NavigationPage4.Controls.Add(Me.Button9)
        Me.NavigationPage4.Controls.Add(Me.a4)
        Me.NavigationPage4.Controls.Add(Me.Button10)
        Me.NavigationPage4.Controls.Add(Me.Button4)
        Me.NavigationPage4.Controls.Add(Me.Button5)
        Me.NavigationPage4.Controls.Add(Me.a2)
        Me.NavigationPage4.Controls.Add(Me.Button6)
        Me.NavigationPage4.Controls.Add(Me.Label5)
        Me.NavigationPage4.Controls.Add(Me.units_list)
        Me.NavigationPage4.Controls.Add(Me.Label18)
        Me.NavigationPage4.Controls.Add(Me.a1)
        Me.NavigationPage4.Controls.Add(Me.Button2)
        Me.NavigationPage4.Controls.Add(Me.Button3)
        Me.NavigationPage4.Controls.Add(Me.Button7)
        Me.NavigationPage4.Image = CType(resources.GetObject("NavigationPage4.Image"), System.Drawing.Image)
        Me.NavigationPage4.Name = "NavigationPage4"
        Me.NavigationPage4.Properties.ShowMode = DevExpress.XtraBars.Navigation.ItemShowMode.Text
        Me.NavigationPage4.Size = New System.Drawing.Size(1031, 469)
        '
        'acount1
        '
        Me.acount1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.acount1.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.acount1.Location = New System.Drawing.Point(512, 244)
        Me.acount1.Name = "acount1"
        Me.acount1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.acount1.Size = New System.Drawing.Size(104, 24)
        Me.acount1.TabIndex = 259
        Me.acount1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label29
        '
        Me.Label29.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label29.Font = New System.Drawing.Font("justagain DIN", 14.25!)
        Me.Label29.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label29.Location = New System.Drawing.Point(241, 211)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(380, 41)
        Me.Label29.TabIndex = 267
        Me.Label29.Text = "لا تقم بتغير التكويد إذا كنت تستخدم الدليل المحاسبي"
        '
        'Label15
        '
        Me.Label15.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.Label15.Location = New System.Drawing.Point(358, 331)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(143, 14)
        Me.Label15.TabIndex = 266
        Me.Label15.Text = "بداية ترقيم الصناديق والبنوك"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'acount4
        '
        Me.acount4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.acount4.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.acount4.Location = New System.Drawing.Point(512, 325)
        Me.acount4.Name = "acount4"
        Me.acount4.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.acount4.Size = New System.Drawing.Size(104, 24)
        Me.acount4.TabIndex = 265
        Me.acount4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label14
        '
        Me.Label14.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.Label14.Location = New System.Drawing.Point(361, 304)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(145, 14)
        Me.Label14.TabIndex = 264
        Me.Label14.Text = "بداية ترقيم مندوبي المبيعات"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'acount3
        '
        Me.acount3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.acount3.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.acount3.Location = New System.Drawing.Point(512, 298)
        Me.acount3.Name = "acount3"
        Me.acount3.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.acount3.Size = New System.Drawing.Size(104, 24)
        Me.acount3.TabIndex = 263
        Me.acount3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label13
        '
        Me.Label13.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.Label13.Location = New System.Drawing.Point(403, 277)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(103, 14)
        Me.Label13.TabIndex = 262
        Me.Label13.Text = "بداية ترقيم الموردين"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'acount2
        '
        Me.acount2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.acount2.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.acount2.Location = New System.Drawing.Point(512, 271)
        Me.acount2.Name = "acount2"
        Me.acount2.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.acount2.Size = New System.Drawing.Size(104, 24)
        Me.acount2.TabIndex = 261
        Me.acount2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label12
        '
        Me.Label12.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.Label12.Location = New System.Drawing.Point(410, 250)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(96, 14)
        Me.Label12.TabIndex = 260
        Me.Label12.Text = "بداية ترقيم العملاء"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'NavigationPage5
        '
        Me.NavigationPage5.Caption = "المستخدمين والصلاحيات"
        Me.NavigationPage5.Controls.Add(Me.a3)
        Me.NavigationPage5.Controls.Add(Me.Button11)
        Me.NavigationPage5.Controls.Add(Me.Button12)
        Me.NavigationPage5.Controls.Add(Me.Button13)
        Me.NavigationPage5.Controls.Add(Me.users_list)
        Me.NavigationPage5.Controls.Add(Me.Label7)
        Me.NavigationPage5.Image = CType(resources.GetObject("NavigationPage5.Image"), System.Drawing.Image)
        Me.NavigationPage5.Name = "NavigationPage5"
        Me.NavigationPage5.Properties.ShowMode = DevExpress.XtraBars.Navigation.ItemShowMode.Text
        Me.NavigationPage5.Size = New System.Drawing.Size(804, 409)
        '
        'a3
        '
        Me.a3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.a3.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.a3.Location = New System.Drawing.Point(564, 11)
        Me.a3.Name = "a3"
        Me.a3.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.a3.Size = New System.Drawing.Size(58, 24)
        Me.a3.TabIndex = 93
        Me.a3.Visible = False
        '
        'Button11
        '
        Me.Button11.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button11.BackColor = System.Drawing.SystemColors.Control
        Me.Button11.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button11.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.Button11.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button11.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button11.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button11.ImageIndex = 4
        Me.Button11.ImageList = Me.ImageList1
        Me.Button11.Location = New System.Drawing.Point(424, 43)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(113, 39)
        Me.Button11.TabIndex = 90
        Me.Button11.Text = "جديد"
        Me.Button11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button11.UseVisualStyleBackColor = False
        '
        'Button12
        '
        Me.Button12.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button12.BackColor = System.Drawing.SystemColors.Control
        Me.Button12.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button12.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.Button12.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button12.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button12.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button12.ImageIndex = 16
        Me.Button12.ImageList = Me.ImageList1
        Me.Button12.Location = New System.Drawing.Point(424, 87)
        Me.Button12.Name = "Button12"
        Me.Button12.Size = New System.Drawing.Size(113, 39)
        Me.Button12.TabIndex = 91
        Me.Button12.Text = "تعديل"
        Me.Button12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button12.UseVisualStyleBackColor = False
        '
        'Button13
        '
        Me.Button13.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button13.BackColor = System.Drawing.SystemColors.Control
        Me.Button13.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button13.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.Button13.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button13.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button13.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button13.ImageIndex = 10
        Me.Button13.ImageList = Me.ImageList1
        Me.Button13.Location = New System.Drawing.Point(424, 131)
        Me.Button13.Name = "Button13"
        Me.Button13.Size = New System.Drawing.Size(113, 39)
        Me.Button13.TabIndex = 92
        Me.Button13.Text = "حذف"
        Me.Button13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button13.UseVisualStyleBackColor = False
        '
        'users_list
        '
        Me.users_list.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.users_list.BackColor = System.Drawing.SystemColors.Window
        Me.users_list.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader4, Me.ColumnHeader2})
        Me.users_list.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.users_list.ForeColor = System.Drawing.SystemColors.WindowFrame
        Me.users_list.FullRowSelect = True
        Me.users_list.GridLines = True
        Me.users_list.Items.AddRange(New System.Windows.Forms.ListViewItem() {ListViewItem4})
        Me.users_list.Location = New System.Drawing.Point(543, 43)
        Me.users_list.MultiSelect = False
        Me.users_list.Name = "users_list"
        Me.users_list.RightToLeftLayout = True
        Me.users_list.Size = New System.Drawing.Size(234, 218)
        Me.users_list.TabIndex = 88
        Me.users_list.UseCompatibleStateImageBehavior = False
        Me.users_list.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Width = 0
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "اسم المستخدم"
        Me.ColumnHeader2.Width = 200
        '
        'Label7
        '
        Me.Label7.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label7.Font = New System.Drawing.Font("justagain DIN", 14.25!)
        Me.Label7.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label7.Location = New System.Drawing.Point(580, 12)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(208, 41)
        Me.Label7.TabIndex = 89
        Me.Label7.Text = "مستخدمي البرنامج"
        '
        'NavigationPage6
        '
        Me.NavigationPage6.Caption = "إعدادات الموازين"
        Me.NavigationPage6.Controls.Add(Me.Label24)
        Me.NavigationPage6.Controls.Add(Me.Label25)
        Me.NavigationPage6.Controls.Add(Me.miz_tall)
        Me.NavigationPage6.Controls.Add(Me.miz_ok)
        Me.NavigationPage6.Controls.Add(Me.Label26)
        Me.NavigationPage6.Controls.Add(Me.Label27)
        Me.NavigationPage6.Controls.Add(Me.Label41)
        Me.NavigationPage6.Controls.Add(Me.miz_wzn)
        Me.NavigationPage6.Controls.Add(Me.miz_code)
        Me.NavigationPage6.Controls.Add(Me.Label28)
        Me.NavigationPage6.Controls.Add(Me.miz_begn)
        Me.NavigationPage6.Image = CType(resources.GetObject("NavigationPage6.Image"), System.Drawing.Image)
        Me.NavigationPage6.Name = "NavigationPage6"
        Me.NavigationPage6.Properties.ShowMode = DevExpress.XtraBars.Navigation.ItemShowMode.Text
        Me.NavigationPage6.Size = New System.Drawing.Size(804, 409)
        '
        'Label24
        '
        Me.Label24.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label24.Font = New System.Drawing.Font("justagain DIN", 8.0!)
        Me.Label24.ForeColor = System.Drawing.Color.Maroon
        Me.Label24.Location = New System.Drawing.Point(509, 178)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(258, 41)
        Me.Label24.TabIndex = 262
        Me.Label24.Text = "عند تفعيل نظام الموازين يجب التأكد من حصول أصناف الموازين على باركود دولي أو با" & _
    "ركود تلقائي"
        '
        'Label25
        '
        Me.Label25.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label25.BackColor = System.Drawing.SystemColors.Control
        Me.Label25.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label25.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.Label25.Location = New System.Drawing.Point(655, 85)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(109, 18)
        Me.Label25.TabIndex = 261
        Me.Label25.Text = "عدد أرقام الباركود"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'miz_tall
        '
        Me.miz_tall.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.miz_tall.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.miz_tall.Location = New System.Drawing.Point(655, 103)
        Me.miz_tall.Name = "miz_tall"
        Me.miz_tall.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.miz_tall.Size = New System.Drawing.Size(109, 24)
        Me.miz_tall.TabIndex = 260
        Me.miz_tall.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'miz_ok
        '
        Me.miz_ok.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.miz_ok.AutoSize = True
        Me.miz_ok.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.miz_ok.Location = New System.Drawing.Point(656, 58)
        Me.miz_ok.Name = "miz_ok"
        Me.miz_ok.Size = New System.Drawing.Size(127, 18)
        Me.miz_ok.TabIndex = 259
        Me.miz_ok.Text = "تفعيل باركود الموازين"
        Me.miz_ok.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.miz_ok.UseVisualStyleBackColor = True
        '
        'Label26
        '
        Me.Label26.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label26.BackColor = System.Drawing.SystemColors.Control
        Me.Label26.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label26.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.Label26.Location = New System.Drawing.Point(434, 134)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(109, 18)
        Me.Label26.TabIndex = 258
        Me.Label26.Text = "عدد أرقام الوزن"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label27
        '
        Me.Label27.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label27.BackColor = System.Drawing.SystemColors.Control
        Me.Label27.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label27.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.Label27.Location = New System.Drawing.Point(543, 134)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(113, 18)
        Me.Label27.TabIndex = 257
        Me.Label27.Text = "عدد أرقام كود الصنف"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label41
        '
        Me.Label41.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label41.BackColor = System.Drawing.SystemColors.Control
        Me.Label41.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label41.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.Label41.Location = New System.Drawing.Point(656, 134)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(109, 18)
        Me.Label41.TabIndex = 256
        Me.Label41.Text = "يبدأ برقم"
        Me.Label41.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'miz_wzn
        '
        Me.miz_wzn.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.miz_wzn.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.miz_wzn.Location = New System.Drawing.Point(434, 151)
        Me.miz_wzn.Name = "miz_wzn"
        Me.miz_wzn.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.miz_wzn.Size = New System.Drawing.Size(109, 24)
        Me.miz_wzn.TabIndex = 254
        Me.miz_wzn.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'miz_code
        '
        Me.miz_code.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.miz_code.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.miz_code.Location = New System.Drawing.Point(543, 151)
        Me.miz_code.Name = "miz_code"
        Me.miz_code.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.miz_code.Size = New System.Drawing.Size(113, 24)
        Me.miz_code.TabIndex = 253
        Me.miz_code.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label28
        '
        Me.Label28.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label28.Font = New System.Drawing.Font("justagain DIN", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label28.Location = New System.Drawing.Point(549, 14)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(242, 41)
        Me.Label28.TabIndex = 255
        Me.Label28.Text = "إعداد باركود الموازين"
        '
        'miz_begn
        '
        Me.miz_begn.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.miz_begn.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.miz_begn.Location = New System.Drawing.Point(656, 151)
        Me.miz_begn.Name = "miz_begn"
        Me.miz_begn.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.miz_begn.Size = New System.Drawing.Size(109, 24)
        Me.miz_begn.TabIndex = 252
        Me.miz_begn.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'NavigationPage7
        '
        Me.NavigationPage7.Appearance.Options.UseBackColor = True
        Me.NavigationPage7.Appearance.Options.UseFont = True
        Me.NavigationPage7.Caption = "إعدادات التكلفة والتسعير"
        Me.NavigationPage7.Controls.Add(Me.Label39)
        Me.NavigationPage7.Controls.Add(Me.use_serial)
        Me.NavigationPage7.Controls.Add(Me.g_cost)
        Me.NavigationPage7.Controls.Add(Me.Label30)
        Me.NavigationPage7.Controls.Add(Me.p_cost)
        Me.NavigationPage7.Controls.Add(Me.Label31)
        Me.NavigationPage7.Controls.Add(Me.Label32)
        Me.NavigationPage7.Controls.Add(Me.lbl_sale3)
        Me.NavigationPage7.Controls.Add(Me.Label33)
        Me.NavigationPage7.Controls.Add(Me.lbl_sale2)
        Me.NavigationPage7.Controls.Add(Me.Label34)
        Me.NavigationPage7.Controls.Add(Me.Label35)
        Me.NavigationPage7.Controls.Add(Me.lbl_sale1)
        Me.NavigationPage7.Controls.Add(Me.GroupBox4)
        Me.NavigationPage7.Image = CType(resources.GetObject("NavigationPage7.Image"), System.Drawing.Image)
        Me.NavigationPage7.Name = "NavigationPage7"
        Me.NavigationPage7.Properties.ShowMode = DevExpress.XtraBars.Navigation.ItemShowMode.Text
        Me.NavigationPage7.Size = New System.Drawing.Size(804, 409)
        '
        'Label39
        '
        Me.Label39.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label39.Font = New System.Drawing.Font("justagain DIN", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.ForeColor = System.Drawing.Color.Maroon
        Me.Label39.Location = New System.Drawing.Point(69, 106)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(233, 41)
        Me.Label39.TabIndex = 253
        Me.Label39.Text = "سعر التكلفة في أوامر الإنتاج"
        '
        'use_serial
        '
        Me.use_serial.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.use_serial.AutoSize = True
        Me.use_serial.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.use_serial.Location = New System.Drawing.Point(547, 236)
        Me.use_serial.Name = "use_serial"
        Me.use_serial.Size = New System.Drawing.Size(203, 18)
        Me.use_serial.TabIndex = 252
        Me.use_serial.Text = "استخدام السريال في تحديد التكلفة"
        Me.use_serial.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.use_serial.UseVisualStyleBackColor = True
        '
        'g_cost
        '
        Me.g_cost.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.g_cost.EditValue = "1"
        Me.g_cost.Location = New System.Drawing.Point(580, 297)
        Me.g_cost.Name = "g_cost"
        Me.g_cost.Properties.Appearance.BackColor = System.Drawing.SystemColors.Control
        Me.g_cost.Properties.Appearance.Options.UseBackColor = True
        Me.g_cost.Properties.Appearance.Options.UseTextOptions = True
        Me.g_cost.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.g_cost.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.g_cost.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.g_cost.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem("1", "سعر الشراء في تكويد الصنف"), New DevExpress.XtraEditors.Controls.RadioGroupItem("2", "آخر سعر شراء للصنف"), New DevExpress.XtraEditors.Controls.RadioGroupItem("3", "متوسط سعر الشراء للصنف")})
        Me.g_cost.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.g_cost.Size = New System.Drawing.Size(175, 92)
        Me.g_cost.TabIndex = 117
        Me.g_cost.TabStop = False
        '
        'Label30
        '
        Me.Label30.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label30.Font = New System.Drawing.Font("justagain DIN", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.ForeColor = System.Drawing.Color.Maroon
        Me.Label30.Location = New System.Drawing.Point(366, 267)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(418, 41)
        Me.Label30.TabIndex = 116
        Me.Label30.Text = "سعر الشراء الافتراضي المستخدم في الجرد والتسوية"
        '
        'p_cost
        '
        Me.p_cost.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.p_cost.EditValue = "1"
        Me.p_cost.Location = New System.Drawing.Point(491, 138)
        Me.p_cost.Name = "p_cost"
        Me.p_cost.Properties.Appearance.BackColor = System.Drawing.SystemColors.Control
        Me.p_cost.Properties.Appearance.Options.UseBackColor = True
        Me.p_cost.Properties.Appearance.Options.UseTextOptions = True
        Me.p_cost.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.p_cost.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.p_cost.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.p_cost.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem("1", "سعر الشراء في تكويد الصنف"), New DevExpress.XtraEditors.Controls.RadioGroupItem("2", "آخر سعر شراء للصنف"), New DevExpress.XtraEditors.Controls.RadioGroupItem("3", "متوسط سعر الشراء للصنف للكمية المتوفرة")})
        Me.p_cost.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.p_cost.Size = New System.Drawing.Size(264, 92)
        Me.p_cost.TabIndex = 115
        Me.p_cost.TabStop = False
        '
        'Label31
        '
        Me.Label31.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label31.Font = New System.Drawing.Font("justagain DIN", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.ForeColor = System.Drawing.Color.Maroon
        Me.Label31.Location = New System.Drawing.Point(335, 106)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(449, 41)
        Me.Label31.TabIndex = 114
        Me.Label31.Text = "سعر التكلفة الذي يتم به حساب ربح بيع الصنف في المبيعات"
        '
        'Label32
        '
        Me.Label32.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label32.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.Label32.Location = New System.Drawing.Point(412, 56)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(111, 17)
        Me.Label32.TabIndex = 113
        Me.Label32.Text = "سعر البيع 3"
        '
        'lbl_sale3
        '
        Me.lbl_sale3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_sale3.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.lbl_sale3.Location = New System.Drawing.Point(412, 76)
        Me.lbl_sale3.Name = "lbl_sale3"
        Me.lbl_sale3.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lbl_sale3.Size = New System.Drawing.Size(109, 24)
        Me.lbl_sale3.TabIndex = 109
        Me.lbl_sale3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label33
        '
        Me.Label33.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label33.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.Label33.Location = New System.Drawing.Point(527, 56)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(111, 17)
        Me.Label33.TabIndex = 112
        Me.Label33.Text = "سعر البيع 2"
        '
        'lbl_sale2
        '
        Me.lbl_sale2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_sale2.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.lbl_sale2.Location = New System.Drawing.Point(527, 76)
        Me.lbl_sale2.Name = "lbl_sale2"
        Me.lbl_sale2.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lbl_sale2.Size = New System.Drawing.Size(109, 24)
        Me.lbl_sale2.TabIndex = 108
        Me.lbl_sale2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label34
        '
        Me.Label34.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label34.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.Label34.Location = New System.Drawing.Point(642, 56)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(111, 17)
        Me.Label34.TabIndex = 111
        Me.Label34.Text = "سعر البيع 1"
        '
        'Label35
        '
        Me.Label35.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label35.Font = New System.Drawing.Font("justagain DIN", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.ForeColor = System.Drawing.Color.Maroon
        Me.Label35.Location = New System.Drawing.Point(542, 17)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(242, 41)
        Me.Label35.TabIndex = 110
        Me.Label35.Text = "تسمية أسعار البيع المختلفة"
        '
        'lbl_sale1
        '
        Me.lbl_sale1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_sale1.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.lbl_sale1.Location = New System.Drawing.Point(642, 76)
        Me.lbl_sale1.Name = "lbl_sale1"
        Me.lbl_sale1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lbl_sale1.Size = New System.Drawing.Size(109, 24)
        Me.lbl_sale1.TabIndex = 107
        Me.lbl_sale1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'GroupBox4
        '
        Me.GroupBox4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox4.Controls.Add(Me.ent_cost)
        Me.GroupBox4.Location = New System.Drawing.Point(30, 117)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(299, 137)
        Me.GroupBox4.TabIndex = 255
        Me.GroupBox4.TabStop = False
        '
        'ent_cost
        '
        Me.ent_cost.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ent_cost.EditValue = "1"
        Me.ent_cost.Location = New System.Drawing.Point(39, 33)
        Me.ent_cost.Name = "ent_cost"
        Me.ent_cost.Properties.Appearance.BackColor = System.Drawing.SystemColors.Control
        Me.ent_cost.Properties.Appearance.Options.UseBackColor = True
        Me.ent_cost.Properties.Appearance.Options.UseTextOptions = True
        Me.ent_cost.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ent_cost.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.ent_cost.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ent_cost.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem("1", "سعر الشراء في تكويد الصنف"), New DevExpress.XtraEditors.Controls.RadioGroupItem("2", "آخر سعر شراء للصنف"), New DevExpress.XtraEditors.Controls.RadioGroupItem("3", "متوسط سعر الشراء للصنف للكمية المتوفرة")})
        Me.ent_cost.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ent_cost.Size = New System.Drawing.Size(237, 92)
        Me.ent_cost.TabIndex = 254
        Me.ent_cost.TabStop = False
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Panel2.Controls.Add(Me.Button35)
        Me.Panel2.Controls.Add(Me.Button17)
        Me.Panel2.Controls.Add(Me.Label37)
        Me.Panel2.Controls.Add(Me.Button1)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel2.Location = New System.Drawing.Point(0, 512)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1031, 56)
        Me.Panel2.TabIndex = 263
        '
        'Button35
        '
        Me.Button35.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button35.BackColor = System.Drawing.SystemColors.Control
        Me.Button35.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button35.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.Button35.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button35.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.Button35.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button35.ImageIndex = 23
        Me.Button35.ImageList = Me.ImageList1
        Me.Button35.Location = New System.Drawing.Point(824, 8)
        Me.Button35.Name = "Button35"
        Me.Button35.Size = New System.Drawing.Size(195, 39)
        Me.Button35.TabIndex = 270
        Me.Button35.Text = "تصميم ملصقات الباركود"
        Me.Button35.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button35.UseVisualStyleBackColor = False
        '
        'Button17
        '
        Me.Button17.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button17.BackColor = System.Drawing.SystemColors.Control
        Me.Button17.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button17.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.Button17.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button17.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.Button17.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button17.ImageIndex = 21
        Me.Button17.ImageList = Me.ImageList1
        Me.Button17.Location = New System.Drawing.Point(12, 8)
        Me.Button17.Name = "Button17"
        Me.Button17.Size = New System.Drawing.Size(121, 39)
        Me.Button17.TabIndex = 269
        Me.Button17.Text = "إغلاق"
        Me.Button17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button17.UseVisualStyleBackColor = False
        '
        'Label37
        '
        Me.Label37.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label37.Font = New System.Drawing.Font("justagain DIN", 13.0!)
        Me.Label37.ForeColor = System.Drawing.Color.Blue
        Me.Label37.Location = New System.Drawing.Point(346, 8)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(437, 41)
        Me.Label37.TabIndex = 268
        Me.Label37.Text = "ملاحظة :: بعد ضبط الإعدادات قم بإغلاق البرنامج وإعادة تشغيله."
        '
        'props
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(1031, 568)
        Me.Controls.Add(Me.NavigationPane1)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.oto)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "props"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "إعدادات البرنامج"
        Me.Panel1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NavigationPane1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.NavigationPane1.ResumeLayout(False)
        Me.NavigationPage1.ResumeLayout(False)
        Me.NavigationPage1.PerformLayout()
        CType(Me.Pic1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.NavigationPage2.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.NavigationPage3.ResumeLayout(False)
        Me.NavigationPage3.PerformLayout()
        Me.NavigationPage4.ResumeLayout(False)
        Me.NavigationPage4.PerformLayout()
        Me.NavigationPage5.ResumeLayout(False)
        Me.NavigationPage5.PerformLayout()
        Me.NavigationPage6.ResumeLayout(False)
        Me.NavigationPage6.PerformLayout()
        Me.NavigationPage7.ResumeLayout(False)
        Me.NavigationPage7.PerformLayout()
        CType(Me.g_cost.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.p_cost.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox4.ResumeLayout(False)
        CType(Me.ent_cost.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents components As System.ComponentModel.Container
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Button18 As System.Windows.Forms.Button
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Button16 As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents curncy As System.Windows.Forms.TextBox
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents sub_curncy As System.Windows.Forms.TextBox
    Friend WithEvents nombers As System.Windows.Forms.ComboBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents a2 As System.Windows.Forms.TextBox
    Friend WithEvents a1 As System.Windows.Forms.TextBox
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents Button10 As System.Windows.Forms.Button
    Friend WithEvents box_list As System.Windows.Forms.ListView
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents stor_id0 As System.Windows.Forms.TextBox
    Friend WithEvents BarManager1 As DevExpress.XtraBars.BarManager
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents NavigationPane1 As DevExpress.XtraBars.Navigation.NavigationPane
    Friend WithEvents NavigationPage1 As DevExpress.XtraBars.Navigation.NavigationPage
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents copmpany_e As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents v_hed_3 As System.Windows.Forms.CheckBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents v_hed_2 As System.Windows.Forms.CheckBox
    Friend WithEvents v_hed_1 As System.Windows.Forms.CheckBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents ete As System.Windows.Forms.TextBox
    Friend WithEvents copmpany_a As System.Windows.Forms.TextBox
    Friend WithEvents Button14 As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Button15 As System.Windows.Forms.Button
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents oto1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents AccID As System.Windows.Forms.ColumnHeader
End Class
