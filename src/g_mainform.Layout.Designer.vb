Partial Class g_mainform
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(g_mainform))
        Me.MenuStrip = New System.Windows.Forms.MenuStrip
        Me.FileMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.إعدادالبرنامجToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.تصميمملصقاتالباركودللاصنافToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator19 = New System.Windows.Forms.ToolStripSeparator
        Me.تغييرشكلفاتورةالمبيعاتToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator
        Me.وظائفأخرىToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator
        Me.تسجيلخروجToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator
        Me.إنهاءالبرنامجToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.EditMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.إضافةصنفجديدToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.البضاعةالأصنافToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.مجموعاتاصنافشاشةاللمسToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator28 = New System.Windows.Forms.ToolStripSeparator
        Me.تقريرحركةصنفToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator
        Me.تقريربضاعةمخزنToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.تقريرالمخرونالواردوالمنصرفToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator
        Me.بحثعنكودسريالSesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.تقريرشحنةToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator20 = New System.Windows.Forms.ToolStripSeparator
        Me.تعديلاسعارالبيعللأصنافToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ViewMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.الحساباتToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator
        Me.كشفحسابToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.كشفحساببالأصنافToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.رسائلالجوالToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.الفواتيرToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.فاتورةمبيعاتToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.مرتجعمبيعاتToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.عرضأسعارToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator
        Me.فاتورةمشترياتToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.مرتجعمشترياتToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator15 = New System.Windows.Forms.ToolStripSeparator
        Me.الجردToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.تجويلبضاعةمنمخزنلآخرToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.تسويةالجردToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator27 = New System.Windows.Forms.ToolStripSeparator
        Me.معالجةالأصنافتحتالتصريفToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.أوامرالإنتاجToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.بحثاستعراضأوامرالإنتاجToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.أمرلإنتاججديدToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.معالجةأوامرالإنتاجالفوريةToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolsMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.الخزينةToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator12 = New System.Windows.Forms.ToolStripSeparator
        Me.سندقبضToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.سندصرفToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.تحويلمنخزينةإلىأخرىToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator13 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripSeparator14 = New System.Windows.Forms.ToolStripSeparator
        Me.تحليلالمقبوضاتToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.تحليلالمصروفاتToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.تقاريرإضافيةToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.تقريرالحركةاليوميةToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.تقريرتحليلالمبيعاتToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.تقريرتحليلالمشترياتToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator
        Me.تحليلالضريبةوالإقرارالضريبيToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator26 = New System.Windows.Forms.ToolStripSeparator
        Me.كشفمديونياتالعملاءToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.كشفمديونياتالموردينToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.دليلالحساباتالمحاسبيToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.مستوياتالحساباتToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.حساباتالإيضاحاتToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.تهيئةالحساباتالإفتراضةللسنداتوالتكويدToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.تهيئةالحساباتالإفتراضيةللقوائمالماليةوالختاميةToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.إعداداتحساباتالقيودالآليةللسنداتوالبضاعةToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator38 = New System.Windows.Forms.ToolStripSeparator
        Me.عرضشجرةالحساباتToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator39 = New System.Windows.Forms.ToolStripSeparator
        Me.قيوداليوميةالعامةToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem
        Me.غنشاءالقيودالآليةللسنداتToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator30 = New System.Windows.Forms.ToolStripSeparator
        Me.إيضاحاتالمراجعالماليToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.النقدبالصندوقولدىالبنوكToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.المصروفاتالعموميةوالإداريةToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.صافيالمبيعاتToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.تكلفةالمبيعاتToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.المخزونToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ميزانمراجعةبالأرصدةToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.قائمةالدخلToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.الميزانيةالعموميةToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator21 = New System.Windows.Forms.ToolStripSeparator
        Me.معالجإغلاقالسنةالماليةوترحيلالأرصدةToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.مساعدةToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.الدعمالفنيعبرالإنترنتToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator16 = New System.Windows.Forms.ToolStripSeparator
        Me.دروستعليماستخدامالبرنامجToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator18 = New System.Windows.Forms.ToolStripSeparator
        Me.موقعالبرنامجToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.معلوماتالإتصالبناToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator17 = New System.Windows.Forms.ToolStripSeparator
        Me.حولالبرنامجToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.StatusStrip = New System.Windows.Forms.StatusStrip
        Me.ToolStripStatusLabel = New System.Windows.Forms.ToolStripStatusLabel
        Me.c_user = New System.Windows.Forms.ToolStripStatusLabel
        Me.c_now = New System.Windows.Forms.ToolStripStatusLabel
        Me.c_branch = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel
        Me.year_in = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.XTab1 = New DevExpress.XtraTabbedMdi.XtraTabbedMdiManager(Me.components)
        Me.MenuStrip.SuspendLayout()
        Me.StatusStrip.SuspendLayout()
        CType(Me.XTab1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MenuStrip
        '
        Me.MenuStrip.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.MenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileMenu, Me.EditMenu, Me.ViewMenu, Me.الفواتيرToolStripMenuItem, Me.أوامرالإنتاجToolStripMenuItem, Me.ToolsMenu, Me.تقاريرإضافيةToolStripMenuItem, Me.دليلالحساباتالمحاسبيToolStripMenuItem, Me.مساعدةToolStripMenuItem})
        Me.MenuStrip.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip.Name = "MenuStrip"
        Me.MenuStrip.Size = New System.Drawing.Size(1151, 24)
        Me.MenuStrip.TabIndex = 5
        Me.MenuStrip.Text = "MenuStrip"
        '
        'FileMenu
        '
        Me.FileMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.إعدادالبرنامجToolStripMenuItem, Me.ToolStripSeparator1, Me.تصميمملصقاتالباركودللاصنافToolStripMenuItem, Me.ToolStripSeparator19, Me.تغييرشكلفاتورةالمبيعاتToolStripMenuItem, Me.ToolStripSeparator9, Me.وظائفأخرىToolStripMenuItem, Me.ToolStripSeparator11, Me.تسجيلخروجToolStripMenuItem, Me.ToolStripSeparator10, Me.إنهاءالبرنامجToolStripMenuItem})
        Me.FileMenu.ImageTransparentColor = System.Drawing.SystemColors.ActiveBorder
        Me.FileMenu.Name = "FileMenu"
        Me.FileMenu.Size = New System.Drawing.Size(55, 20)
        Me.FileMenu.Text = "البرنامج"
        '
        'إعدادالبرنامجToolStripMenuItem
        '
        Me.إعدادالبرنامجToolStripMenuItem.Name = "إعدادالبرنامجToolStripMenuItem"
        Me.إعدادالبرنامجToolStripMenuItem.Size = New System.Drawing.Size(238, 22)
        Me.إعدادالبرنامجToolStripMenuItem.Text = "إعدادات البرنامج"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(235, 6)
        '
        'تصميمملصقاتالباركودللاصنافToolStripMenuItem
        '
        Me.تصميمملصقاتالباركودللاصنافToolStripMenuItem.Name = "تصميمملصقاتالباركودللاصنافToolStripMenuItem"
        Me.تصميمملصقاتالباركودللاصنافToolStripMenuItem.Size = New System.Drawing.Size(238, 22)
        Me.تصميمملصقاتالباركودللاصنافToolStripMenuItem.Text = "تصميم ملصقات الباركود للاصناف"
        '
        'ToolStripSeparator19
        '
        Me.ToolStripSeparator19.Name = "ToolStripSeparator19"
        Me.ToolStripSeparator19.Size = New System.Drawing.Size(235, 6)
        '
        'تغييرشكلفاتورةالمبيعاتToolStripMenuItem
        '
        Me.تغييرشكلفاتورةالمبيعاتToolStripMenuItem.Name = "تغييرشكلفاتورةالمبيعاتToolStripMenuItem"
        Me.تغييرشكلفاتورةالمبيعاتToolStripMenuItem.Size = New System.Drawing.Size(238, 22)
        Me.تغييرشكلفاتورةالمبيعاتToolStripMenuItem.Text = "أشكال نماذج الفواتير والسندات"
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(235, 6)
        '
        'وظائفأخرىToolStripMenuItem
        '
        Me.وظائفأخرىToolStripMenuItem.Name = "وظائفأخرىToolStripMenuItem"
        Me.وظائفأخرىToolStripMenuItem.Size = New System.Drawing.Size(238, 22)
        Me.وظائفأخرىToolStripMenuItem.Text = "أدوات إدارية"
        '
        'ToolStripSeparator11
        '
        Me.ToolStripSeparator11.Name = "ToolStripSeparator11"
        Me.ToolStripSeparator11.Size = New System.Drawing.Size(235, 6)
        '
        'تسجيلخروجToolStripMenuItem
        '
        Me.تسجيلخروجToolStripMenuItem.Name = "تسجيلخروجToolStripMenuItem"
        Me.تسجيلخروجToolStripMenuItem.Size = New System.Drawing.Size(238, 22)
        Me.تسجيلخروجToolStripMenuItem.Text = "تسجيل خروج"
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        Me.ToolStripSeparator10.Size = New System.Drawing.Size(235, 6)
        '
        'إنهاءالبرنامجToolStripMenuItem
        '
        Me.إنهاءالبرنامجToolStripMenuItem.Name = "إنهاءالبرنامجToolStripMenuItem"
        Me.إنهاءالبرنامجToolStripMenuItem.Size = New System.Drawing.Size(238, 22)
        Me.إنهاءالبرنامجToolStripMenuItem.Text = "إنهاء البرنامج"
        '
        'EditMenu
        '
        Me.EditMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.إضافةصنفجديدToolStripMenuItem, Me.البضاعةالأصنافToolStripMenuItem, Me.ToolStripSeparator3, Me.مجموعاتاصنافشاشةاللمسToolStripMenuItem, Me.ToolStripSeparator28, Me.تقريرحركةصنفToolStripMenuItem, Me.ToolStripSeparator4, Me.تقريربضاعةمخزنToolStripMenuItem, Me.تقريرالمخرونالواردوالمنصرفToolStripMenuItem, Me.ToolStripSeparator5, Me.بحثعنكودسريالSesToolStripMenuItem, Me.تقريرشحنةToolStripMenuItem, Me.ToolStripSeparator20, Me.تعديلاسعارالبيعللأصنافToolStripMenuItem})
        Me.EditMenu.Name = "EditMenu"
        Me.EditMenu.Size = New System.Drawing.Size(104, 20)
        Me.EditMenu.Text = "البضاعة-الأصناف"
        '
        'إضافةصنفجديدToolStripMenuItem
        '
        Me.إضافةصنفجديدToolStripMenuItem.Name = "إضافةصنفجديدToolStripMenuItem"
        Me.إضافةصنفجديدToolStripMenuItem.Size = New System.Drawing.Size(252, 22)
        Me.إضافةصنفجديدToolStripMenuItem.Text = "إضافة صنف جديد"
        '
        'البضاعةالأصنافToolStripMenuItem
        '
        Me.البضاعةالأصنافToolStripMenuItem.Name = "البضاعةالأصنافToolStripMenuItem"
        Me.البضاعةالأصنافToolStripMenuItem.Size = New System.Drawing.Size(252, 22)
        Me.البضاعةالأصنافToolStripMenuItem.Text = "البضاعة - الأصناف"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(249, 6)
        '
        'مجموعاتاصنافشاشةاللمسToolStripMenuItem
        '
        Me.مجموعاتاصنافشاشةاللمسToolStripMenuItem.Name = "مجموعاتاصنافشاشةاللمسToolStripMenuItem"
        Me.مجموعاتاصنافشاشةاللمسToolStripMenuItem.Size = New System.Drawing.Size(252, 22)
        Me.مجموعاتاصنافشاشةاللمسToolStripMenuItem.Text = "مجموعات اصناف نقطة البيع باللمس"
        '
        'ToolStripSeparator28
        '
        Me.ToolStripSeparator28.Name = "ToolStripSeparator28"
        Me.ToolStripSeparator28.Size = New System.Drawing.Size(249, 6)
        '
        'تقريرحركةصنفToolStripMenuItem
        '
        Me.تقريرحركةصنفToolStripMenuItem.Name = "تقريرحركةصنفToolStripMenuItem"
        Me.تقريرحركةصنفToolStripMenuItem.Size = New System.Drawing.Size(252, 22)
        Me.تقريرحركةصنفToolStripMenuItem.Text = "تقرير حركة صنف"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(249, 6)
        '
        'تقريربضاعةمخزنToolStripMenuItem
        '
        Me.تقريربضاعةمخزنToolStripMenuItem.Name = "تقريربضاعةمخزنToolStripMenuItem"
        Me.تقريربضاعةمخزنToolStripMenuItem.Size = New System.Drawing.Size(252, 22)
        Me.تقريربضاعةمخزنToolStripMenuItem.Text = "تقرير بضاعة مخزن"
        '
        'تقريرالمخرونالواردوالمنصرفToolStripMenuItem
        '
        Me.تقريرالمخرونالواردوالمنصرفToolStripMenuItem.Name = "تقريرالمخرونالواردوالمنصرفToolStripMenuItem"
        Me.تقريرالمخرونالواردوالمنصرفToolStripMenuItem.Size = New System.Drawing.Size(252, 22)
        Me.تقريرالمخرونالواردوالمنصرفToolStripMenuItem.Text = "تقرير حركة مخزن"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(249, 6)
        '
        'بحثعنكودسريالSesToolStripMenuItem
        '
        Me.بحثعنكودسريالSesToolStripMenuItem.Name = "بحثعنكودسريالSesToolStripMenuItem"
        Me.بحثعنكودسريالSesToolStripMenuItem.Size = New System.Drawing.Size(252, 22)
        Me.بحثعنكودسريالSesToolStripMenuItem.Text = "بحث عن كود سريال Serial Number"
        '
        'تقريرشحنةToolStripMenuItem
        '
        Me.تقريرشحنةToolStripMenuItem.Name = "تقريرشحنةToolStripMenuItem"
        Me.تقريرشحنةToolStripMenuItem.Size = New System.Drawing.Size(252, 22)
        Me.تقريرشحنةToolStripMenuItem.Text = "تقرير شحنة"
        '
        'ToolStripSeparator20
        '
        Me.ToolStripSeparator20.Name = "ToolStripSeparator20"
        Me.ToolStripSeparator20.Size = New System.Drawing.Size(249, 6)
        '
        'تعديلاسعارالبيعللأصنافToolStripMenuItem
        '
        Me.تعديلاسعارالبيعللأصنافToolStripMenuItem.Name = "تعديلاسعارالبيعللأصنافToolStripMenuItem"
        Me.تعديلاسعارالبيعللأصنافToolStripMenuItem.Size = New System.Drawing.Size(252, 22)
        Me.تعديلاسعارالبيعللأصنافToolStripMenuItem.Text = "تعديل اسعار البيع للأصناف"
        '
        'ViewMenu
        '
        Me.ViewMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.الحساباتToolStripMenuItem, Me.ToolStripSeparator7, Me.كشفحسابToolStripMenuItem, Me.كشفحساببالأصنافToolStripMenuItem, Me.رسائلالجوالToolStripMenuItem})
        Me.ViewMenu.Name = "ViewMenu"
        Me.ViewMenu.Size = New System.Drawing.Size(161, 20)
        Me.ViewMenu.Text = "الحسابات - العملاء - الموردين"
        '
        'الحساباتToolStripMenuItem
        '
        Me.الحساباتToolStripMenuItem.Name = "الحساباتToolStripMenuItem"
        Me.الحساباتToolStripMenuItem.Size = New System.Drawing.Size(254, 22)
        Me.الحساباتToolStripMenuItem.Text = "العملاء - الموردون - مناديب المبيعات"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(251, 6)
        '
        'كشفحسابToolStripMenuItem
        '
        Me.كشفحسابToolStripMenuItem.Name = "كشفحسابToolStripMenuItem"
        Me.كشفحسابToolStripMenuItem.Size = New System.Drawing.Size(254, 22)
        Me.كشفحسابToolStripMenuItem.Text = "كشف حساب"
        '
        'كشفحساببالأصنافToolStripMenuItem
        '
        Me.كشفحساببالأصنافToolStripMenuItem.Name = "كشفحساببالأصنافToolStripMenuItem"
        Me.كشفحساببالأصنافToolStripMenuItem.Size = New System.Drawing.Size(254, 22)
        Me.كشفحساببالأصنافToolStripMenuItem.Text = "كشف حساب بالأصناف"
        '
        'رسائلالجوالToolStripMenuItem
        '
        Me.رسائلالجوالToolStripMenuItem.Name = "رسائلالجوالToolStripMenuItem"
        Me.رسائلالجوالToolStripMenuItem.Size = New System.Drawing.Size(254, 22)
        Me.رسائلالجوالToolStripMenuItem.Text = "رسائل الجوال"
        '
        'الفواتيرToolStripMenuItem
        '
        Me.الفواتيرToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.فاتورةمبيعاتToolStripMenuItem, Me.مرتجعمبيعاتToolStripMenuItem, Me.عرضأسعارToolStripMenuItem, Me.ToolStripSeparator8, Me.فاتورةمشترياتToolStripMenuItem, Me.مرتجعمشترياتToolStripMenuItem, Me.ToolStripSeparator15, Me.الجردToolStripMenuItem, Me.تجويلبضاعةمنمخزنلآخرToolStripMenuItem, Me.تسويةالجردToolStripMenuItem, Me.ToolStripSeparator27, Me.معالجةالأصنافتحتالتصريفToolStripMenuItem})
        Me.الفواتيرToolStripMenuItem.Name = "الفواتيرToolStripMenuItem"
        Me.الفواتيرToolStripMenuItem.Size = New System.Drawing.Size(104, 20)
        Me.الفواتيرToolStripMenuItem.Text = "الفواتير والكشوف"
        '
        'فاتورةمبيعاتToolStripMenuItem
        '
        Me.فاتورةمبيعاتToolStripMenuItem.Name = "فاتورةمبيعاتToolStripMenuItem"
        Me.فاتورةمبيعاتToolStripMenuItem.ShowShortcutKeys = False
        Me.فاتورةمبيعاتToolStripMenuItem.Size = New System.Drawing.Size(224, 22)
        Me.فاتورةمبيعاتToolStripMenuItem.Text = "فاتورة مبيعات جديده"
        '
        'مرتجعمبيعاتToolStripMenuItem
        '
        Me.مرتجعمبيعاتToolStripMenuItem.Name = "مرتجعمبيعاتToolStripMenuItem"
        Me.مرتجعمبيعاتToolStripMenuItem.Size = New System.Drawing.Size(224, 22)
        Me.مرتجعمبيعاتToolStripMenuItem.Text = "مرتجع مبيعات جديد"
        '
        'عرضأسعارToolStripMenuItem
        '
        Me.عرضأسعارToolStripMenuItem.Name = "عرضأسعارToolStripMenuItem"
        Me.عرضأسعارToolStripMenuItem.Size = New System.Drawing.Size(224, 22)
        Me.عرضأسعارToolStripMenuItem.Text = "عرض أسعار جديد"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(221, 6)
        '
        'فاتورةمشترياتToolStripMenuItem
        '
        Me.فاتورةمشترياتToolStripMenuItem.Name = "فاتورةمشترياتToolStripMenuItem"
        Me.فاتورةمشترياتToolStripMenuItem.Size = New System.Drawing.Size(224, 22)
        Me.فاتورةمشترياتToolStripMenuItem.Text = "فاتورة مشتريات جديده"
        '
        'مرتجعمشترياتToolStripMenuItem
        '
        Me.مرتجعمشترياتToolStripMenuItem.Name = "مرتجعمشترياتToolStripMenuItem"
        Me.مرتجعمشترياتToolStripMenuItem.Size = New System.Drawing.Size(224, 22)
        Me.مرتجعمشترياتToolStripMenuItem.Text = "مرتجع مشتريات جديد"
        '
        'ToolStripSeparator15
        '
        Me.ToolStripSeparator15.Name = "ToolStripSeparator15"
        Me.ToolStripSeparator15.Size = New System.Drawing.Size(221, 6)
        '
        'الجردToolStripMenuItem
        '
        Me.الجردToolStripMenuItem.Name = "الجردToolStripMenuItem"
        Me.الجردToolStripMenuItem.Size = New System.Drawing.Size(224, 22)
        Me.الجردToolStripMenuItem.Text = "جرد - تسوية بضاعة"
        '
        'تجويلبضاعةمنمخزنلآخرToolStripMenuItem
        '
        Me.تجويلبضاعةمنمخزنلآخرToolStripMenuItem.Name = "تجويلبضاعةمنمخزنلآخرToolStripMenuItem"
        Me.تجويلبضاعةمنمخزنلآخرToolStripMenuItem.Size = New System.Drawing.Size(224, 22)
        Me.تجويلبضاعةمنمخزنلآخرToolStripMenuItem.Text = "تحويل بضاعة من مخزن لآخر"
        '
        'تسويةالجردToolStripMenuItem
        '
        Me.تسويةالجردToolStripMenuItem.Name = "تسويةالجردToolStripMenuItem"
        Me.تسويةالجردToolStripMenuItem.Size = New System.Drawing.Size(224, 22)
        Me.تسويةالجردToolStripMenuItem.Text = "تسوية بضاعة جديد"
        Me.تسويةالجردToolStripMenuItem.Visible = False
        '
        'ToolStripSeparator27
        '
        Me.ToolStripSeparator27.Name = "ToolStripSeparator27"
        Me.ToolStripSeparator27.Size = New System.Drawing.Size(221, 6)
        '
        'معالجةالأصنافتحتالتصريفToolStripMenuItem
        '
        Me.معالجةالأصنافتحتالتصريفToolStripMenuItem.Name = "معالجةالأصنافتحتالتصريفToolStripMenuItem"
        Me.معالجةالأصنافتحتالتصريفToolStripMenuItem.Size = New System.Drawing.Size(224, 22)
        Me.معالجةالأصنافتحتالتصريفToolStripMenuItem.Text = "معالجة الأصناف تحت التصريف"
        '
        'أوامرالإنتاجToolStripMenuItem
        '
        Me.أوامرالإنتاجToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.بحثاستعراضأوامرالإنتاجToolStripMenuItem, Me.أمرلإنتاججديدToolStripMenuItem, Me.معالجةأوامرالإنتاجالفوريةToolStripMenuItem})
        Me.أوامرالإنتاجToolStripMenuItem.Name = "أوامرالإنتاجToolStripMenuItem"
        Me.أوامرالإنتاجToolStripMenuItem.Size = New System.Drawing.Size(74, 20)
        Me.أوامرالإنتاجToolStripMenuItem.Text = "أوامر الإنتاج"
        '
        'بحثاستعراضأوامرالإنتاجToolStripMenuItem
        '
        Me.بحثاستعراضأوامرالإنتاجToolStripMenuItem.Name = "بحثاستعراضأوامرالإنتاجToolStripMenuItem"
        Me.بحثاستعراضأوامرالإنتاجToolStripMenuItem.Size = New System.Drawing.Size(215, 22)
        Me.بحثاستعراضأوامرالإنتاجToolStripMenuItem.Text = "بحث - استعراض أوامر الإنتاج "
        '
        'أمرلإنتاججديدToolStripMenuItem
        '
        Me.أمرلإنتاججديدToolStripMenuItem.Name = "أمرلإنتاججديدToolStripMenuItem"
        Me.أمرلإنتاججديدToolStripMenuItem.Size = New System.Drawing.Size(215, 22)
        Me.أمرلإنتاججديدToolStripMenuItem.Text = "أمر لإنتاج جديد"
        '
        'معالجةأوامرالإنتاجالفوريةToolStripMenuItem
        '
        Me.معالجةأوامرالإنتاجالفوريةToolStripMenuItem.Name = "معالجةأوامرالإنتاجالفوريةToolStripMenuItem"
        Me.معالجةأوامرالإنتاجالفوريةToolStripMenuItem.Size = New System.Drawing.Size(215, 22)
        Me.معالجةأوامرالإنتاجالفوريةToolStripMenuItem.Text = "معالجة أوامر الإنتاج الفورية"
        '
        'ToolsMenu
        '
        Me.ToolsMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.الخزينةToolStripMenuItem, Me.ToolStripSeparator12, Me.سندقبضToolStripMenuItem, Me.سندصرفToolStripMenuItem, Me.تحويلمنخزينةإلىأخرىToolStripMenuItem, Me.ToolStripSeparator13, Me.ToolStripSeparator14, Me.تحليلالمقبوضاتToolStripMenuItem, Me.تحليلالمصروفاتToolStripMenuItem})
        Me.ToolsMenu.Name = "ToolsMenu"
        Me.ToolsMenu.Size = New System.Drawing.Size(121, 20)
        Me.ToolsMenu.Text = "الخزينة وحركة النقدية"
        '
        'الخزينةToolStripMenuItem
        '
        Me.الخزينةToolStripMenuItem.Name = "الخزينةToolStripMenuItem"
        Me.الخزينةToolStripMenuItem.Size = New System.Drawing.Size(224, 22)
        Me.الخزينةToolStripMenuItem.Text = "الخزينة - حركة النقدية"
        '
        'ToolStripSeparator12
        '
        Me.ToolStripSeparator12.Name = "ToolStripSeparator12"
        Me.ToolStripSeparator12.Size = New System.Drawing.Size(221, 6)
        '
        'سندقبضToolStripMenuItem
        '
        Me.سندقبضToolStripMenuItem.Name = "سندقبضToolStripMenuItem"
        Me.سندقبضToolStripMenuItem.Size = New System.Drawing.Size(224, 22)
        Me.سندقبضToolStripMenuItem.Text = "سند قبض جديد"
        '
        'سندصرفToolStripMenuItem
        '
        Me.سندصرفToolStripMenuItem.Name = "سندصرفToolStripMenuItem"
        Me.سندصرفToolStripMenuItem.Size = New System.Drawing.Size(224, 22)
        Me.سندصرفToolStripMenuItem.Text = "سند صرف جديد"
        '
        'تحويلمنخزينةإلىأخرىToolStripMenuItem
        '
        Me.تحويلمنخزينةإلىأخرىToolStripMenuItem.Name = "تحويلمنخزينةإلىأخرىToolStripMenuItem"
        Me.تحويلمنخزينةإلىأخرىToolStripMenuItem.Size = New System.Drawing.Size(224, 22)
        Me.تحويلمنخزينةإلىأخرىToolStripMenuItem.Text = "تحويل من خزينة إلى أخرى جديد"
        '
        'ToolStripSeparator13
        '
        Me.ToolStripSeparator13.Name = "ToolStripSeparator13"
        Me.ToolStripSeparator13.Size = New System.Drawing.Size(221, 6)
        '
        'ToolStripSeparator14
        '
        Me.ToolStripSeparator14.Name = "ToolStripSeparator14"
        Me.ToolStripSeparator14.Size = New System.Drawing.Size(221, 6)
        '
        'تحليلالمقبوضاتToolStripMenuItem
        '
        Me.تحليلالمقبوضاتToolStripMenuItem.Name = "تحليلالمقبوضاتToolStripMenuItem"
        Me.تحليلالمقبوضاتToolStripMenuItem.Size = New System.Drawing.Size(224, 22)
        Me.تحليلالمقبوضاتToolStripMenuItem.Text = "تحليل المقبوضات"
        '
        'تحليلالمصروفاتToolStripMenuItem
        '
        Me.تحليلالمصروفاتToolStripMenuItem.Name = "تحليلالمصروفاتToolStripMenuItem"
        Me.تحليلالمصروفاتToolStripMenuItem.Size = New System.Drawing.Size(224, 22)
        Me.تحليلالمصروفاتToolStripMenuItem.Text = "تحليل المصروفات"
        '
        'تقاريرإضافيةToolStripMenuItem
        '
        Me.تقاريرإضافيةToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.تقريرالحركةاليوميةToolStripMenuItem, Me.تقريرتحليلالمبيعاتToolStripMenuItem, Me.تقريرتحليلالمشترياتToolStripMenuItem, Me.ToolStripSeparator6, Me.تحليلالضريبةوالإقرارالضريبيToolStripMenuItem, Me.ToolStripSeparator26, Me.كشفمديونياتالعملاءToolStripMenuItem, Me.كشفمديونياتالموردينToolStripMenuItem})
        Me.تقاريرإضافيةToolStripMenuItem.Name = "تقاريرإضافيةToolStripMenuItem"
        Me.تقاريرإضافيةToolStripMenuItem.Size = New System.Drawing.Size(84, 20)
        Me.تقاريرإضافيةToolStripMenuItem.Text = "تقارير إضافية"
        '
        'تقريرالحركةاليوميةToolStripMenuItem
        '
        Me.تقريرالحركةاليوميةToolStripMenuItem.Name = "تقريرالحركةاليوميةToolStripMenuItem"
        Me.تقريرالحركةاليوميةToolStripMenuItem.Size = New System.Drawing.Size(224, 22)
        Me.تقريرالحركةاليوميةToolStripMenuItem.Text = "تقرير الحركة اليومية"
        '
        'تقريرتحليلالمبيعاتToolStripMenuItem
        '
        Me.تقريرتحليلالمبيعاتToolStripMenuItem.Name = "تقريرتحليلالمبيعاتToolStripMenuItem"
        Me.تقريرتحليلالمبيعاتToolStripMenuItem.Size = New System.Drawing.Size(224, 22)
        Me.تقريرتحليلالمبيعاتToolStripMenuItem.Text = "تقرير تحليل المبيعات"
        Me.تقريرتحليلالمبيعاتToolStripMenuItem.Visible = False
        '
        'تقريرتحليلالمشترياتToolStripMenuItem
        '
        Me.تقريرتحليلالمشترياتToolStripMenuItem.Name = "تقريرتحليلالمشترياتToolStripMenuItem"
        Me.تقريرتحليلالمشترياتToolStripMenuItem.Size = New System.Drawing.Size(224, 22)
        Me.تقريرتحليلالمشترياتToolStripMenuItem.Text = "تقرير تحليل المشتريات"
        Me.تقريرتحليلالمشترياتToolStripMenuItem.Visible = False
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(221, 6)
        '
        'تحليلالضريبةوالإقرارالضريبيToolStripMenuItem
        '
        Me.تحليلالضريبةوالإقرارالضريبيToolStripMenuItem.Name = "تحليلالضريبةوالإقرارالضريبيToolStripMenuItem"
        Me.تحليلالضريبةوالإقرارالضريبيToolStripMenuItem.Size = New System.Drawing.Size(224, 22)
        Me.تحليلالضريبةوالإقرارالضريبيToolStripMenuItem.Text = "تحليل الضريبة والإقرار الضريبي"
        '
        'ToolStripSeparator26
        '
        Me.ToolStripSeparator26.Name = "ToolStripSeparator26"
        Me.ToolStripSeparator26.Size = New System.Drawing.Size(221, 6)
        '
        'كشفمديونياتالعملاءToolStripMenuItem
        '
        Me.كشفمديونياتالعملاءToolStripMenuItem.Name = "كشفمديونياتالعملاءToolStripMenuItem"
        Me.كشفمديونياتالعملاءToolStripMenuItem.Size = New System.Drawing.Size(224, 22)
        Me.كشفمديونياتالعملاءToolStripMenuItem.Text = "كشف مديونيات العملاء"
        '
        'كشفمديونياتالموردينToolStripMenuItem
        '
        Me.كشفمديونياتالموردينToolStripMenuItem.Name = "كشفمديونياتالموردينToolStripMenuItem"
        Me.كشفمديونياتالموردينToolStripMenuItem.Size = New System.Drawing.Size(224, 22)
        Me.كشفمديونياتالموردينToolStripMenuItem.Text = "كشف مستحقات الموردين"
        '
        'دليلالحساباتالمحاسبيToolStripMenuItem
        '
        Me.دليلالحساباتالمحاسبيToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.مستوياتالحساباتToolStripMenuItem, Me.حساباتالإيضاحاتToolStripMenuItem, Me.إعداداتحساباتالقيودالآليةللسنداتوالبضاعةToolStripMenuItem, Me.ToolStripSeparator38, Me.عرضشجرةالحساباتToolStripMenuItem, Me.ToolStripSeparator39, Me.قيوداليوميةالعامةToolStripMenuItem, Me.ToolStripMenuItem2, Me.غنشاءالقيودالآليةللسنداتToolStripMenuItem, Me.ToolStripSeparator30, Me.إيضاحاتالمراجعالماليToolStripMenuItem, Me.ميزانمراجعةبالأرصدةToolStripMenuItem, Me.قائمةالدخلToolStripMenuItem, Me.الميزانيةالعموميةToolStripMenuItem, Me.ToolStripSeparator21, Me.معالجإغلاقالسنةالماليةوترحيلالأرصدةToolStripMenuItem})
        Me.دليلالحساباتالمحاسبيToolStripMenuItem.Name = "دليلالحساباتالمحاسبيToolStripMenuItem"
        Me.دليلالحساباتالمحاسبيToolStripMenuItem.Size = New System.Drawing.Size(131, 20)
        Me.دليلالحساباتالمحاسبيToolStripMenuItem.Text = "المحاسبة وقيود اليومية"
        '
        'مستوياتالحساباتToolStripMenuItem
        '
        Me.مستوياتالحساباتToolStripMenuItem.Name = "مستوياتالحساباتToolStripMenuItem"
        Me.مستوياتالحساباتToolStripMenuItem.Size = New System.Drawing.Size(306, 22)
        Me.مستوياتالحساباتToolStripMenuItem.Text = "مستويات الحسابات"
        '
        'حساباتالإيضاحاتToolStripMenuItem
        '
        Me.حساباتالإيضاحاتToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.تهيئةالحساباتالإفتراضةللسنداتوالتكويدToolStripMenuItem, Me.تهيئةالحساباتالإفتراضيةللقوائمالماليةوالختاميةToolStripMenuItem, Me.ToolStripSeparator2})
        Me.حساباتالإيضاحاتToolStripMenuItem.Name = "حساباتالإيضاحاتToolStripMenuItem"
        Me.حساباتالإيضاحاتToolStripMenuItem.Size = New System.Drawing.Size(306, 22)
        Me.حساباتالإيضاحاتToolStripMenuItem.Text = "إعدادات حسابات الإيضاحات والقيود الآلية"
        '
        'تهيئةالحساباتالإفتراضةللسنداتوالتكويدToolStripMenuItem
        '
        Me.تهيئةالحساباتالإفتراضةللسنداتوالتكويدToolStripMenuItem.Name = "تهيئةالحساباتالإفتراضةللسنداتوالتكويدToolStripMenuItem"
        Me.تهيئةالحساباتالإفتراضةللسنداتوالتكويدToolStripMenuItem.Size = New System.Drawing.Size(316, 22)
        Me.تهيئةالحساباتالإفتراضةللسنداتوالتكويدToolStripMenuItem.Text = "تهيئة الحسابات الإفتراضة للسندات والتكويد"
        '
        'تهيئةالحساباتالإفتراضيةللقوائمالماليةوالختاميةToolStripMenuItem
        '
        Me.تهيئةالحساباتالإفتراضيةللقوائمالماليةوالختاميةToolStripMenuItem.Name = "تهيئةالحساباتالإفتراضيةللقوائمالماليةوالختاميةToolStripMenuItem"
        Me.تهيئةالحساباتالإفتراضيةللقوائمالماليةوالختاميةToolStripMenuItem.Size = New System.Drawing.Size(316, 22)
        Me.تهيئةالحساباتالإفتراضيةللقوائمالماليةوالختاميةToolStripMenuItem.Text = "تهيئة الحسابات الإفتراضية للقوائم المالية والختامية"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(313, 6)
        '
        'إعداداتحساباتالقيودالآليةللسنداتوالبضاعةToolStripMenuItem
        '
        Me.إعداداتحساباتالقيودالآليةللسنداتوالبضاعةToolStripMenuItem.Name = "إعداداتحساباتالقيودالآليةللسنداتوالبضاعةToolStripMenuItem"
        Me.إعداداتحساباتالقيودالآليةللسنداتوالبضاعةToolStripMenuItem.Size = New System.Drawing.Size(306, 22)
        Me.إعداداتحساباتالقيودالآليةللسنداتوالبضاعةToolStripMenuItem.Text = "إعدادات حسابات القيود الآلية للسندات والبضاعة"
        '
        'ToolStripSeparator38
        '
        Me.ToolStripSeparator38.Name = "ToolStripSeparator38"
        Me.ToolStripSeparator38.Size = New System.Drawing.Size(303, 6)
        '
        'عرضشجرةالحساباتToolStripMenuItem
        '
        Me.عرضشجرةالحساباتToolStripMenuItem.Name = "عرضشجرةالحساباتToolStripMenuItem"
        Me.عرضشجرةالحساباتToolStripMenuItem.Size = New System.Drawing.Size(306, 22)
        Me.عرضشجرةالحساباتToolStripMenuItem.Text = "شجرة الحسابات"
        '
        'ToolStripSeparator39
        '
        Me.ToolStripSeparator39.Name = "ToolStripSeparator39"
        Me.ToolStripSeparator39.Size = New System.Drawing.Size(303, 6)
        '
        'قيوداليوميةالعامةToolStripMenuItem
        '
        Me.قيوداليوميةالعامةToolStripMenuItem.Name = "قيوداليوميةالعامةToolStripMenuItem"
        Me.قيوداليوميةالعامةToolStripMenuItem.Size = New System.Drawing.Size(306, 22)
        Me.قيوداليوميةالعامةToolStripMenuItem.Text = "قيود اليومية العامة"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(306, 22)
        Me.ToolStripMenuItem2.Text = "كشف حساب من الحسابات العامة"
        '
        'غنشاءالقيودالآليةللسنداتToolStripMenuItem
        '
        Me.غنشاءالقيودالآليةللسنداتToolStripMenuItem.Name = "غنشاءالقيودالآليةللسنداتToolStripMenuItem"
        Me.غنشاءالقيودالآليةللسنداتToolStripMenuItem.Size = New System.Drawing.Size(306, 22)
        Me.غنشاءالقيودالآليةللسنداتToolStripMenuItem.Text = "معالج إنشاء القيود الآلية للسندات"
        '
        'ToolStripSeparator30
        '
        Me.ToolStripSeparator30.Name = "ToolStripSeparator30"
        Me.ToolStripSeparator30.Size = New System.Drawing.Size(303, 6)
        '
        'إيضاحاتالمراجعالماليToolStripMenuItem
        '
        Me.إيضاحاتالمراجعالماليToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.النقدبالصندوقولدىالبنوكToolStripMenuItem, Me.المصروفاتالعموميةوالإداريةToolStripMenuItem, Me.صافيالمبيعاتToolStripMenuItem, Me.تكلفةالمبيعاتToolStripMenuItem, Me.المخزونToolStripMenuItem})
        Me.إيضاحاتالمراجعالماليToolStripMenuItem.Name = "إيضاحاتالمراجعالماليToolStripMenuItem"
        Me.إيضاحاتالمراجعالماليToolStripMenuItem.Size = New System.Drawing.Size(306, 22)
        Me.إيضاحاتالمراجعالماليToolStripMenuItem.Text = "إيضاحات المراجع المالي"
        '
        'النقدبالصندوقولدىالبنوكToolStripMenuItem
        '
        Me.النقدبالصندوقولدىالبنوكToolStripMenuItem.Name = "النقدبالصندوقولدىالبنوكToolStripMenuItem"
        Me.النقدبالصندوقولدىالبنوكToolStripMenuItem.Size = New System.Drawing.Size(237, 22)
        Me.النقدبالصندوقولدىالبنوكToolStripMenuItem.Text = "1- النقد بالصندوق ولدى البنوك"
        '
        'المصروفاتالعموميةوالإداريةToolStripMenuItem
        '
        Me.المصروفاتالعموميةوالإداريةToolStripMenuItem.Name = "المصروفاتالعموميةوالإداريةToolStripMenuItem"
        Me.المصروفاتالعموميةوالإداريةToolStripMenuItem.Size = New System.Drawing.Size(237, 22)
        Me.المصروفاتالعموميةوالإداريةToolStripMenuItem.Text = "2 - المصروفات العمومية والإدارية"
        '
        'صافيالمبيعاتToolStripMenuItem
        '
        Me.صافيالمبيعاتToolStripMenuItem.Name = "صافيالمبيعاتToolStripMenuItem"
        Me.صافيالمبيعاتToolStripMenuItem.Size = New System.Drawing.Size(237, 22)
        Me.صافيالمبيعاتToolStripMenuItem.Text = "3- صافي المبيعات"
        Me.صافيالمبيعاتToolStripMenuItem.Visible = False
        '
        'تكلفةالمبيعاتToolStripMenuItem
        '
        Me.تكلفةالمبيعاتToolStripMenuItem.Name = "تكلفةالمبيعاتToolStripMenuItem"
        Me.تكلفةالمبيعاتToolStripMenuItem.Size = New System.Drawing.Size(237, 22)
        Me.تكلفةالمبيعاتToolStripMenuItem.Text = "4 -تكلفة المبيعات"
        '
        'المخزونToolStripMenuItem
        '
        Me.المخزونToolStripMenuItem.Name = "المخزونToolStripMenuItem"
        Me.المخزونToolStripMenuItem.Size = New System.Drawing.Size(237, 22)
        Me.المخزونToolStripMenuItem.Text = "5- المخزون"
        '
        'ميزانمراجعةبالأرصدةToolStripMenuItem
        '
        Me.ميزانمراجعةبالأرصدةToolStripMenuItem.Name = "ميزانمراجعةبالأرصدةToolStripMenuItem"
        Me.ميزانمراجعةبالأرصدةToolStripMenuItem.Size = New System.Drawing.Size(306, 22)
        Me.ميزانمراجعةبالأرصدةToolStripMenuItem.Text = "ميزان مراجعة بالأرصدة"
        '
        'قائمةالدخلToolStripMenuItem
        '
        Me.قائمةالدخلToolStripMenuItem.Name = "قائمةالدخلToolStripMenuItem"
        Me.قائمةالدخلToolStripMenuItem.Size = New System.Drawing.Size(306, 22)
        Me.قائمةالدخلToolStripMenuItem.Text = "قائمة الدخل"
        '
        'الميزانيةالعموميةToolStripMenuItem
        '
        Me.الميزانيةالعموميةToolStripMenuItem.Name = "الميزانيةالعموميةToolStripMenuItem"
        Me.الميزانيةالعموميةToolStripMenuItem.Size = New System.Drawing.Size(306, 22)
        Me.الميزانيةالعموميةToolStripMenuItem.Text = "الميزانية العمومية - المركز المالي"
        '
        'ToolStripSeparator21
        '
        Me.ToolStripSeparator21.Name = "ToolStripSeparator21"
        Me.ToolStripSeparator21.Size = New System.Drawing.Size(303, 6)
        '
        'معالجإغلاقالسنةالماليةوترحيلالأرصدةToolStripMenuItem
        '
        Me.معالجإغلاقالسنةالماليةوترحيلالأرصدةToolStripMenuItem.Name = "معالجإغلاقالسنةالماليةوترحيلالأرصدةToolStripMenuItem"
        Me.معالجإغلاقالسنةالماليةوترحيلالأرصدةToolStripMenuItem.Size = New System.Drawing.Size(306, 22)
        Me.معالجإغلاقالسنةالماليةوترحيلالأرصدةToolStripMenuItem.Text = "معالج إغلاق السنة المالية وترحيل الأرصدة"
        '
        'مساعدةToolStripMenuItem
        '
        Me.مساعدةToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.الدعمالفنيعبرالإنترنتToolStripMenuItem, Me.ToolStripSeparator16, Me.دروستعليماستخدامالبرنامجToolStripMenuItem, Me.ToolStripSeparator18, Me.موقعالبرنامجToolStripMenuItem, Me.معلوماتالإتصالبناToolStripMenuItem, Me.ToolStripSeparator17, Me.حولالبرنامجToolStripMenuItem})
        Me.مساعدةToolStripMenuItem.Name = "مساعدةToolStripMenuItem"
        Me.مساعدةToolStripMenuItem.Size = New System.Drawing.Size(58, 20)
        Me.مساعدةToolStripMenuItem.Text = "مساعدة"
        '
        'الدعمالفنيعبرالإنترنتToolStripMenuItem
        '
        Me.الدعمالفنيعبرالإنترنتToolStripMenuItem.Name = "الدعمالفنيعبرالإنترنتToolStripMenuItem"
        Me.الدعمالفنيعبرالإنترنتToolStripMenuItem.Size = New System.Drawing.Size(215, 22)
        Me.الدعمالفنيعبرالإنترنتToolStripMenuItem.Text = "الدعم الفني عبر الإنترنت"
        '
        'ToolStripSeparator16
        '
        Me.ToolStripSeparator16.Name = "ToolStripSeparator16"
        Me.ToolStripSeparator16.Size = New System.Drawing.Size(212, 6)
        '
        'دروستعليماستخدامالبرنامجToolStripMenuItem
        '
        Me.دروستعليماستخدامالبرنامجToolStripMenuItem.Name = "دروستعليماستخدامالبرنامجToolStripMenuItem"
        Me.دروستعليماستخدامالبرنامجToolStripMenuItem.Size = New System.Drawing.Size(215, 22)
        Me.دروستعليماستخدامالبرنامجToolStripMenuItem.Text = "دروس تعليم استخدام البرنامج"
        '
        'ToolStripSeparator18
        '
        Me.ToolStripSeparator18.Name = "ToolStripSeparator18"
        Me.ToolStripSeparator18.Size = New System.Drawing.Size(212, 6)
        '
        'موقعالبرنامجToolStripMenuItem
        '
        Me.موقعالبرنامجToolStripMenuItem.Name = "موقعالبرنامجToolStripMenuItem"
        Me.موقعالبرنامجToolStripMenuItem.Size = New System.Drawing.Size(215, 22)
        Me.موقعالبرنامجToolStripMenuItem.Text = "موقع البرنامج على الإنترنت"
        '
        'معلوماتالإتصالبناToolStripMenuItem
        '
        Me.معلوماتالإتصالبناToolStripMenuItem.Name = "معلوماتالإتصالبناToolStripMenuItem"
        Me.معلوماتالإتصالبناToolStripMenuItem.Size = New System.Drawing.Size(215, 22)
        Me.معلوماتالإتصالبناToolStripMenuItem.Text = "معلومات الإتصال بنا "
        '
        'ToolStripSeparator17
        '
        Me.ToolStripSeparator17.Name = "ToolStripSeparator17"
        Me.ToolStripSeparator17.Size = New System.Drawing.Size(212, 6)
        '
        'حولالبرنامجToolStripMenuItem
        '
        Me.حولالبرنامجToolStripMenuItem.Name = "حولالبرنامجToolStripMenuItem"
        Me.حولالبرنامجToolStripMenuItem.Size = New System.Drawing.Size(215, 22)
        Me.حولالبرنامجToolStripMenuItem.Text = "حول البرنامج"
        '
        'StatusStrip
        '
        Me.StatusStrip.BackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.StatusStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel, Me.c_user, Me.c_now, Me.c_branch, Me.ToolStripStatusLabel1, Me.year_in})
        Me.StatusStrip.Location = New System.Drawing.Point(0, 431)
        Me.StatusStrip.Name = "StatusStrip"
        Me.StatusStrip.Size = New System.Drawing.Size(1151, 22)
        Me.StatusStrip.TabIndex = 7
        Me.StatusStrip.Text = "StatusStrip"
        '
        'ToolStripStatusLabel
        '
        Me.ToolStripStatusLabel.Name = "ToolStripStatusLabel"
        Me.ToolStripStatusLabel.Size = New System.Drawing.Size(13, 17)
        Me.ToolStripStatusLabel.Text = "S"
        '
        'c_user
        '
        Me.c_user.Name = "c_user"
        Me.c_user.Size = New System.Drawing.Size(0, 17)
        '
        'c_now
        '
        Me.c_now.Name = "c_now"
        Me.c_now.Size = New System.Drawing.Size(0, 17)
        '
        'c_branch
        '
        Me.c_branch.Name = "c_branch"
        Me.c_branch.Size = New System.Drawing.Size(0, 17)
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(127, 17)
        Me.ToolStripStatusLabel1.Text = " --  السنة المالية الحالية :"
        '
        'year_in
        '
        Me.year_in.Name = "year_in"
        Me.year_in.Size = New System.Drawing.Size(0, 17)
        '
        'XTab1
        '
        Me.XTab1.ClosePageButtonShowMode = DevExpress.XtraTab.ClosePageButtonShowMode.InAllTabPageHeaders
        Me.XTab1.HeaderButtons = CType((((DevExpress.XtraTab.TabButtons.Prev Or DevExpress.XtraTab.TabButtons.[Next]) Or DevExpress.XtraTab.TabButtons.Close) Or DevExpress.XtraTab.TabButtons.[Default]), DevExpress.XtraTab.TabButtons)
        Me.XTab1.HeaderButtonsShowMode = DevExpress.XtraTab.TabButtonShowMode.Always
        Me.XTab1.MdiParent = Me
        Me.XTab1.UseFormIconAsPageImage = DevExpress.Utils.DefaultBoolean.[True]
        '
        'g_mainform
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1151, 453)
        Me.Controls.Add(Me.MenuStrip)
        Me.Controls.Add(Me.StatusStrip)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IsMdiContainer = True
        Me.MainMenuStrip = Me.MenuStrip
        Me.Name = "g_mainform"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.RightToLeftLayout = True
        Me.Text = "برنامج تاجر .. للمبيعات والمخزون"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.MenuStrip.ResumeLayout(False)
        Me.MenuStrip.PerformLayout()
        Me.StatusStrip.ResumeLayout(False)
        Me.StatusStrip.PerformLayout()
        CType(Me.XTab1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents رسائلالجوالToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
