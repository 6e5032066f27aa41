<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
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
        Me.Button1 = New System.Windows.Forms.Button()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.Split1 = New System.Windows.Forms.SplitContainer()
        Me.dg = New System.Windows.Forms.DataGridView()
        Me.fs_tak = New System.Windows.Forms.TextBox()
        Me.fs_khasm_p = New System.Windows.Forms.TextBox()
        Me.fs_reph = New System.Windows.Forms.TextBox()
        Me.s_ent = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.sf_k_code_ent = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.sf_k_name_ent = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.sf_k_unit_name_ent = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.sf_raseed_ent = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.sf_count_ent = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.added_ent = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.sf_cost_ent = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.sf_total_ent = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.serials_ent = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.shohna_ent = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.tot_ent = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.fs_code1_ent = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.oto_sf_ent = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.setu_ent = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.model_ent = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.edit_ent = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.wasf_ent = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.id_ky1_ent = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.sf_total_rel_ent = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Split1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Split1.Panel1.SuspendLayout()
        Me.Split1.Panel2.SuspendLayout()
        Me.Split1.SuspendLayout()
        CType(Me.dg, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(126, 271)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 23)
        Me.Button1.TabIndex = 0
        Me.Button1.Text = "Button1"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'DataGridView1
        '
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Location = New System.Drawing.Point(12, 12)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.Size = New System.Drawing.Size(301, 215)
        Me.DataGridView1.TabIndex = 1
        '
        'Split1
        '
        Me.Split1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Split1.Location = New System.Drawing.Point(134, 115)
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
        Me.Split1.Panel2.Controls.Add(Me.fs_reph)
        Me.Split1.Panel2.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Split1.Panel2Collapsed = True
        Me.Split1.Panel2MinSize = 0
        Me.Split1.Size = New System.Drawing.Size(718, 128)
        Me.Split1.SplitterDistance = 103
        Me.Split1.TabIndex = 129
        '
        'dg
        '
        Me.dg.AllowUserToAddRows = False
        Me.dg.AllowUserToDeleteRows = False
        Me.dg.BackgroundColor = System.Drawing.Color.White
        Me.dg.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dg.ColumnHeadersHeight = 35
        Me.dg.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.s_ent, Me.sf_k_code_ent, Me.sf_k_name_ent, Me.sf_k_unit_name_ent, Me.sf_raseed_ent, Me.sf_count_ent, Me.added_ent, Me.sf_cost_ent, Me.sf_total_ent, Me.serials_ent, Me.shohna_ent, Me.tot_ent, Me.fs_code1_ent, Me.oto_sf_ent, Me.setu_ent, Me.model_ent, Me.edit_ent, Me.wasf_ent, Me.id_ky1_ent, Me.sf_total_rel_ent})
        Me.dg.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dg.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.dg.Location = New System.Drawing.Point(0, 0)
        Me.dg.Name = "dg"
        Me.dg.ReadOnly = True
        Me.dg.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dg.Size = New System.Drawing.Size(718, 128)
        Me.dg.TabIndex = 1
        Me.dg.TabStop = False
        '
        'fs_tak
        '
        Me.fs_tak.Location = New System.Drawing.Point(16, 303)
        Me.fs_tak.Name = "fs_tak"
        Me.fs_tak.Size = New System.Drawing.Size(27, 20)
        Me.fs_tak.TabIndex = 155
        Me.fs_tak.Text = "0"
        '
        'fs_khasm_p
        '
        Me.fs_khasm_p.Location = New System.Drawing.Point(176, 303)
        Me.fs_khasm_p.Name = "fs_khasm_p"
        Me.fs_khasm_p.Size = New System.Drawing.Size(27, 20)
        Me.fs_khasm_p.TabIndex = 132
        Me.fs_khasm_p.Text = "0"
        '
        'fs_reph
        '
        Me.fs_reph.Location = New System.Drawing.Point(83, 54)
        Me.fs_reph.Name = "fs_reph"
        Me.fs_reph.Size = New System.Drawing.Size(47, 20)
        Me.fs_reph.TabIndex = 156
        Me.fs_reph.Text = "0"
        '
        's_ent
        '
        Me.s_ent.HeaderText = "م"
        Me.s_ent.Name = "s_ent"
        Me.s_ent.ReadOnly = True
        Me.s_ent.Width = 30
        '
        'sf_k_code_ent
        '
        Me.sf_k_code_ent.HeaderText = "رقم الصنف"
        Me.sf_k_code_ent.Name = "sf_k_code_ent"
        Me.sf_k_code_ent.ReadOnly = True
        '
        'sf_k_name_ent
        '
        Me.sf_k_name_ent.HeaderText = "اسم الصنف"
        Me.sf_k_name_ent.Name = "sf_k_name_ent"
        Me.sf_k_name_ent.ReadOnly = True
        Me.sf_k_name_ent.Width = 200
        '
        'sf_k_unit_name_ent
        '
        Me.sf_k_unit_name_ent.HeaderText = "الوحدة"
        Me.sf_k_unit_name_ent.Name = "sf_k_unit_name_ent"
        Me.sf_k_unit_name_ent.ReadOnly = True
        Me.sf_k_unit_name_ent.Width = 70
        '
        'sf_raseed_ent
        '
        Me.sf_raseed_ent.HeaderText = "المتاح بالرصيد"
        Me.sf_raseed_ent.Name = "sf_raseed_ent"
        Me.sf_raseed_ent.ReadOnly = True
        Me.sf_raseed_ent.Width = 80
        '
        'sf_count_ent
        '
        Me.sf_count_ent.HeaderText = "كمية الجرد"
        Me.sf_count_ent.Name = "sf_count_ent"
        Me.sf_count_ent.ReadOnly = True
        Me.sf_count_ent.Width = 80
        '
        'added_ent
        '
        Me.added_ent.HeaderText = "كمية مضافة"
        Me.added_ent.Name = "added_ent"
        Me.added_ent.ReadOnly = True
        Me.added_ent.Width = 80
        '
        'sf_cost_ent
        '
        Me.sf_cost_ent.HeaderText = "سعر الشراء"
        Me.sf_cost_ent.Name = "sf_cost_ent"
        Me.sf_cost_ent.ReadOnly = True
        Me.sf_cost_ent.Width = 80
        '
        'sf_total_ent
        '
        Me.sf_total_ent.HeaderText = "إجمالي القيمة"
        Me.sf_total_ent.Name = "sf_total_ent"
        Me.sf_total_ent.ReadOnly = True
        Me.sf_total_ent.Width = 80
        '
        'serials_ent
        '
        Me.serials_ent.HeaderText = "كود سيريال"
        Me.serials_ent.Name = "serials_ent"
        Me.serials_ent.ReadOnly = True
        Me.serials_ent.Width = 130
        '
        'shohna_ent
        '
        Me.shohna_ent.HeaderText = "كود الشحنة"
        Me.shohna_ent.Name = "shohna_ent"
        Me.shohna_ent.ReadOnly = True
        Me.shohna_ent.Width = 70
        '
        'tot_ent
        '
        Me.tot_ent.HeaderText = "tot"
        Me.tot_ent.Name = "tot_ent"
        Me.tot_ent.ReadOnly = True
        Me.tot_ent.Visible = False
        '
        'fs_code1_ent
        '
        Me.fs_code1_ent.HeaderText = "رقم الفاتوة"
        Me.fs_code1_ent.Name = "fs_code1_ent"
        Me.fs_code1_ent.ReadOnly = True
        Me.fs_code1_ent.Visible = False
        '
        'oto_sf_ent
        '
        Me.oto_sf_ent.HeaderText = "oto"
        Me.oto_sf_ent.Name = "oto_sf_ent"
        Me.oto_sf_ent.ReadOnly = True
        Me.oto_sf_ent.Visible = False
        '
        'setu_ent
        '
        Me.setu_ent.HeaderText = "stu"
        Me.setu_ent.Name = "setu_ent"
        Me.setu_ent.ReadOnly = True
        Me.setu_ent.Visible = False
        '
        'model_ent
        '
        Me.model_ent.HeaderText = "الموديل"
        Me.model_ent.Name = "model_ent"
        Me.model_ent.ReadOnly = True
        '
        'edit_ent
        '
        Me.edit_ent.HeaderText = ""
        Me.edit_ent.Name = "edit_ent"
        Me.edit_ent.ReadOnly = True
        Me.edit_ent.Text = "خيارات"
        Me.edit_ent.UseColumnTextForButtonValue = True
        Me.edit_ent.Width = 50
        '
        'wasf_ent
        '
        Me.wasf_ent.HeaderText = "wasf"
        Me.wasf_ent.Name = "wasf_ent"
        Me.wasf_ent.ReadOnly = True
        Me.wasf_ent.Visible = False
        '
        'id_ky1_ent
        '
        Me.id_ky1_ent.HeaderText = "id_ky1"
        Me.id_ky1_ent.Name = "id_ky1_ent"
        Me.id_ky1_ent.ReadOnly = True
        Me.id_ky1_ent.Visible = False
        '
        'sf_total_rel_ent
        '
        Me.sf_total_rel_ent.HeaderText = "sf_total_rel"
        Me.sf_total_rel_ent.Name = "sf_total_rel_ent"
        Me.sf_total_rel_ent.ReadOnly = True
        Me.sf_total_rel_ent.Visible = False
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(986, 359)
        Me.Controls.Add(Me.Split1)
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(Me.Button1)
        Me.Name = "Form1"
        Me.Text = "Form1"
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Split1.Panel1.ResumeLayout(False)
        Me.Split1.Panel1.PerformLayout()
        Me.Split1.Panel2.ResumeLayout(False)
        Me.Split1.Panel2.PerformLayout()
        CType(Me.Split1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Split1.ResumeLayout(False)
        CType(Me.dg, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents Split1 As System.Windows.Forms.SplitContainer
    Friend WithEvents dg As System.Windows.Forms.DataGridView
    Friend WithEvents s_ent As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents sf_k_code_ent As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents sf_k_name_ent As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents sf_k_unit_name_ent As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents sf_raseed_ent As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents sf_count_ent As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents added_ent As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents sf_cost_ent As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents sf_total_ent As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents serials_ent As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents shohna_ent As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents tot_ent As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents fs_code1_ent As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents oto_sf_ent As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents setu_ent As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents model_ent As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents edit_ent As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents wasf_ent As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents id_ky1_ent As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents sf_total_rel_ent As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents fs_tak As System.Windows.Forms.TextBox
    Friend WithEvents fs_khasm_p As System.Windows.Forms.TextBox
    Friend WithEvents fs_reph As System.Windows.Forms.TextBox
End Class
