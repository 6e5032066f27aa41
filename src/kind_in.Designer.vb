<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class kind_in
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
        Dim ListViewItem1 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("")
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(kind_in))
        Me.ListView1 = New System.Windows.Forms.ListView()
        Me.oto0 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ac_kind = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ac_code = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ac_name = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ac_grop = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.pric1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader8 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader9 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ac_dayen = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ac_memo = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.fact_nom = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.k_nosale = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.tax = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.k_tax_valu = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.k_tasref = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.kham01 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.kham02 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.Button5 = New System.Windows.Forms.Button()
        Me.s1 = New System.Windows.Forms.TextBox()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.s12 = New System.Windows.Forms.TextBox()
        Me.ac_kind2 = New System.Windows.Forms.TextBox()
        Me.k_code = New System.Windows.Forms.TextBox()
        Me.oto = New System.Windows.Forms.TextBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.f = New System.Windows.Forms.TextBox()
        Me.stor_name0 = New System.Windows.Forms.TextBox()
        Me.k_Figure = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        '
        'ListView1
        '
        Me.ListView1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ListView1.BackColor = System.Drawing.SystemColors.Window
        Me.ListView1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.oto0, Me.ac_kind, Me.ac_code, Me.ac_name, Me.ac_grop, Me.pric1, Me.ColumnHeader8, Me.ColumnHeader9, Me.ac_dayen, Me.ac_memo, Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3, Me.ColumnHeader4, Me.fact_nom, Me.k_nosale, Me.tax, Me.k_tax_valu, Me.k_tasref, Me.kham01, Me.kham02})
        Me.ListView1.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.ListView1.ForeColor = System.Drawing.SystemColors.WindowFrame
        Me.ListView1.FullRowSelect = True
        Me.ListView1.GridLines = True
        Me.ListView1.Items.AddRange(New System.Windows.Forms.ListViewItem() {ListViewItem1})
        Me.ListView1.Location = New System.Drawing.Point(0, 0)
        Me.ListView1.MultiSelect = False
        Me.ListView1.Name = "ListView1"
        Me.ListView1.RightToLeftLayout = True
        Me.ListView1.Size = New System.Drawing.Size(956, 306)
        Me.ListView1.TabIndex = 12
        Me.ListView1.UseCompatibleStateImageBehavior = False
        Me.ListView1.View = System.Windows.Forms.View.Details
        '
        'oto0
        '
        Me.oto0.Text = ""
        Me.oto0.Width = 0
        '
        'ac_kind
        '
        Me.ac_kind.Text = "رقم الصنف"
        Me.ac_kind.Width = 80
        '
        'ac_code
        '
        Me.ac_code.Text = "اسم الصنف"
        Me.ac_code.Width = 200
        '
        'ac_name
        '
        Me.ac_name.Text = "الوحدة"
        Me.ac_name.Width = 50
        '
        'ac_grop
        '
        Me.ac_grop.Text = "الكمية المتاحة"
        Me.ac_grop.Width = 0
        '
        'pric1
        '
        Me.pric1.Text = "سعر البيع 1"
        Me.pric1.Width = 75
        '
        'ColumnHeader8
        '
        Me.ColumnHeader8.Text = "سعر البيع2"
        Me.ColumnHeader8.Width = 75
        '
        'ColumnHeader9
        '
        Me.ColumnHeader9.Text = "سعر البيع3"
        Me.ColumnHeader9.Width = 75
        '
        'ac_dayen
        '
        Me.ac_dayen.Text = "الخصم"
        Me.ac_dayen.Width = 45
        '
        'ac_memo
        '
        Me.ac_memo.Text = "أقل سعر"
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "متوسط سعر الشراء"
        Me.ColumnHeader1.Width = 0
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "آخر سعر شراء"
        Me.ColumnHeader2.Width = 0
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "تصنيف 1"
        Me.ColumnHeader3.Width = 80
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "تصنيف 2"
        Me.ColumnHeader4.Width = 80
        '
        'fact_nom
        '
        Me.fact_nom.Text = "كود مورد/رقم مصنعي"
        Me.fact_nom.Width = 133
        '
        'k_nosale
        '
        Me.k_nosale.Width = 0
        '
        'tax
        '
        Me.tax.Text = "خاضع"
        Me.tax.Width = 0
        '
        'k_tax_valu
        '
        Me.k_tax_valu.Text = "ضريبة"
        Me.k_tax_valu.Width = 0
        '
        'k_tasref
        '
        Me.k_tasref.Text = "k_tasref"
        Me.k_tasref.Width = 0
        '
        'kham01
        '
        Me.kham01.Text = "kham01"
        Me.kham01.Width = 0
        '
        'kham02
        '
        Me.kham02.Text = "kham02"
        Me.kham02.Width = 0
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
        '
        'Button5
        '
        Me.Button5.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button5.BackColor = System.Drawing.SystemColors.Control
        Me.Button5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button5.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button5.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.Button5.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.Button5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button5.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.Button5.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button5.ImageIndex = 12
        Me.Button5.Location = New System.Drawing.Point(838, 312)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(106, 41)
        Me.Button5.TabIndex = 8
        Me.Button5.TabStop = False
        Me.Button5.Text = "إخفاء"
        Me.Button5.UseVisualStyleBackColor = False
        '
        's1
        '
        Me.s1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.s1.Enabled = False
        Me.s1.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.s1.Location = New System.Drawing.Point(464, 326)
        Me.s1.Name = "s1"
        Me.s1.ReadOnly = True
        Me.s1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.s1.Size = New System.Drawing.Size(39, 24)
        Me.s1.TabIndex = 0
        Me.s1.TabStop = False
        Me.s1.Visible = False
        '
        'Button9
        '
        Me.Button9.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button9.BackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.Button9.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button9.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.Button9.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button9.ImageIndex = 5
        Me.Button9.ImageList = Me.ImageList1
        Me.Button9.Location = New System.Drawing.Point(137, 324)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(68, 24)
        Me.Button9.TabIndex = 4
        Me.Button9.TabStop = False
        Me.Button9.Text = "عرض"
        Me.Button9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button9.UseVisualStyleBackColor = False
        Me.Button9.Visible = False
        '
        's12
        '
        Me.s12.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.s12.Enabled = False
        Me.s12.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.s12.Location = New System.Drawing.Point(409, 326)
        Me.s12.Name = "s12"
        Me.s12.ReadOnly = True
        Me.s12.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.s12.Size = New System.Drawing.Size(49, 24)
        Me.s12.TabIndex = 1
        Me.s12.TabStop = False
        Me.s12.Visible = False
        '
        'ac_kind2
        '
        Me.ac_kind2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ac_kind2.Enabled = False
        Me.ac_kind2.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.ac_kind2.Location = New System.Drawing.Point(260, 326)
        Me.ac_kind2.Name = "ac_kind2"
        Me.ac_kind2.ReadOnly = True
        Me.ac_kind2.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.ac_kind2.Size = New System.Drawing.Size(37, 24)
        Me.ac_kind2.TabIndex = 165
        Me.ac_kind2.TabStop = False
        Me.ac_kind2.Visible = False
        '
        'k_code
        '
        Me.k_code.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.k_code.Enabled = False
        Me.k_code.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.k_code.Location = New System.Drawing.Point(-105, 324)
        Me.k_code.Name = "k_code"
        Me.k_code.ReadOnly = True
        Me.k_code.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.k_code.Size = New System.Drawing.Size(53, 24)
        Me.k_code.TabIndex = 170
        Me.k_code.TabStop = False
        '
        'oto
        '
        Me.oto.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.oto.Enabled = False
        Me.oto.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.oto.Location = New System.Drawing.Point(230, 326)
        Me.oto.Name = "oto"
        Me.oto.ReadOnly = True
        Me.oto.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.oto.Size = New System.Drawing.Size(28, 24)
        Me.oto.TabIndex = 169
        Me.oto.TabStop = False
        Me.oto.Visible = False
        '
        'Button1
        '
        Me.Button1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button1.BackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.Button1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button1.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button1.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.Button1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.Button1.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button1.ImageIndex = 12
        Me.Button1.Location = New System.Drawing.Point(8, 312)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(106, 41)
        Me.Button1.TabIndex = 171
        Me.Button1.TabStop = False
        Me.Button1.Text = "صنف جديد F2"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'f
        '
        Me.f.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.f.Enabled = False
        Me.f.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.f.Location = New System.Drawing.Point(354, 326)
        Me.f.Name = "f"
        Me.f.ReadOnly = True
        Me.f.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.f.Size = New System.Drawing.Size(49, 24)
        Me.f.TabIndex = 172
        Me.f.TabStop = False
        Me.f.Visible = False
        '
        'stor_name0
        '
        Me.stor_name0.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.stor_name0.Enabled = False
        Me.stor_name0.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.stor_name0.Location = New System.Drawing.Point(307, 326)
        Me.stor_name0.Name = "stor_name0"
        Me.stor_name0.ReadOnly = True
        Me.stor_name0.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.stor_name0.Size = New System.Drawing.Size(41, 24)
        Me.stor_name0.TabIndex = 173
        Me.stor_name0.TabStop = False
        Me.stor_name0.Visible = False
        '
        'k_Figure
        '
        Me.k_Figure.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.k_Figure.Enabled = False
        Me.k_Figure.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.k_Figure.Location = New System.Drawing.Point(509, 326)
        Me.k_Figure.Name = "k_Figure"
        Me.k_Figure.ReadOnly = True
        Me.k_Figure.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.k_Figure.Size = New System.Drawing.Size(40, 24)
        Me.k_Figure.TabIndex = 174
        Me.k_Figure.TabStop = False
        Me.k_Figure.Visible = False
        '
        'kind_in
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(1, Byte), Integer), CType(CType(142, Byte), Integer), CType(CType(125, Byte), Integer))
        Me.CancelButton = Me.Button5
        Me.ClientSize = New System.Drawing.Size(956, 358)
        Me.Controls.Add(Me.k_Figure)
        Me.Controls.Add(Me.stor_name0)
        Me.Controls.Add(Me.f)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.k_code)
        Me.Controls.Add(Me.oto)
        Me.Controls.Add(Me.ac_kind2)
        Me.Controls.Add(Me.s12)
        Me.Controls.Add(Me.Button9)
        Me.Controls.Add(Me.s1)
        Me.Controls.Add(Me.Button5)
        Me.Controls.Add(Me.ListView1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "kind_in"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "اصناف البضاعة"
        Me.TopMost = True
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents ac_kind As System.Windows.Forms.ColumnHeader
    Friend WithEvents ac_code As System.Windows.Forms.ColumnHeader
    Friend WithEvents ac_name As System.Windows.Forms.ColumnHeader
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents s1 As System.Windows.Forms.TextBox
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents ac_grop As System.Windows.Forms.ColumnHeader
    Friend WithEvents pric1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ac_dayen As System.Windows.Forms.ColumnHeader
    Friend WithEvents ac_memo As System.Windows.Forms.ColumnHeader
    Friend WithEvents s12 As System.Windows.Forms.TextBox
    Friend WithEvents oto0 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader8 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader9 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ac_kind2 As System.Windows.Forms.TextBox
    Friend WithEvents k_code As System.Windows.Forms.TextBox
    Friend WithEvents oto As System.Windows.Forms.TextBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents f As System.Windows.Forms.TextBox
    Friend WithEvents stor_name0 As System.Windows.Forms.TextBox
    Friend WithEvents fact_nom As System.Windows.Forms.ColumnHeader
    Friend WithEvents k_Figure As System.Windows.Forms.TextBox
    Friend WithEvents k_nosale As System.Windows.Forms.ColumnHeader
    Friend WithEvents tax As System.Windows.Forms.ColumnHeader
    Friend WithEvents k_tax_valu As System.Windows.Forms.ColumnHeader
    Friend WithEvents k_tasref As System.Windows.Forms.ColumnHeader
    Friend WithEvents kham01 As System.Windows.Forms.ColumnHeader
    Friend WithEvents kham02 As System.Windows.Forms.ColumnHeader
End Class
