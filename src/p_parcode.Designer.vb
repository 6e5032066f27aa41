<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class p_parcode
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
        Me.dg = New System.Windows.Forms.DataGridView()
        Me.nom = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.k_code0 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.k_name0 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.k_unit_name0 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.k_unit_price10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.k_unit_barcode0 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.countt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        CType(Me.dg, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dg
        '
        Me.dg.Location = New System.Drawing.Point(12, 12)
        Me.dg.Name = "dg"
        Me.dg.Size = New System.Drawing.Size(776, 380)
        Me.dg.TabIndex = 0
        Me.dg.AllowUserToAddRows = False
        Me.dg.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dg.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.nom, Me.k_code0, Me.k_name0, Me.k_unit_name0, Me.k_unit_price10, Me.k_unit_barcode0, Me.countt})
        Me.dg.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        '
        'nom
        '
        Me.nom.HeaderText = "م"
        Me.nom.Name = "nom"
        Me.nom.Width = 40
        Me.nom.ReadOnly = True
        '
        'k_code0
        '
        Me.k_code0.HeaderText = "الكود"
        Me.k_code0.Name = "k_code0"
        Me.k_code0.Width = 90
        Me.k_code0.ReadOnly = True
        '
        'k_name0
        '
        Me.k_name0.HeaderText = "اسم الصنف"
        Me.k_name0.Name = "k_name0"
        Me.k_name0.Width = 220
        Me.k_name0.ReadOnly = True
        '
        'k_unit_name0
        '
        Me.k_unit_name0.HeaderText = "الوحدة"
        Me.k_unit_name0.Name = "k_unit_name0"
        Me.k_unit_name0.Width = 80
        Me.k_unit_name0.ReadOnly = True
        '
        'k_unit_price10
        '
        Me.k_unit_price10.HeaderText = "السعر"
        Me.k_unit_price10.Name = "k_unit_price10"
        Me.k_unit_price10.Width = 80
        Me.k_unit_price10.ReadOnly = True
        '
        'k_unit_barcode0
        '
        Me.k_unit_barcode0.HeaderText = "الباركود"
        Me.k_unit_barcode0.Name = "k_unit_barcode0"
        Me.k_unit_barcode0.Width = 130
        Me.k_unit_barcode0.ReadOnly = True
        '
        'countt
        '
        Me.countt.HeaderText = "عدد الملصقات"
        Me.countt.Name = "countt"
        Me.countt.Width = 90
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(638, 400)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(150, 32)
        Me.Button1.TabIndex = 1
        Me.Button1.Text = "طباعة"
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(12, 400)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(150, 32)
        Me.Button2.TabIndex = 2
        Me.Button2.Text = "إغلاق"
        Me.Button2.DialogResult = System.Windows.Forms.DialogResult.Cancel
        '
        'p_parcode
        '
        Me.CancelButton = Me.Button2
        Me.ClientSize = New System.Drawing.Size(800, 442)
        Me.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.KeyPreview = True
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "طباعة الباركود"
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.dg)
        Me.Name = "p_parcode"
        CType(Me.dg, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents dg As System.Windows.Forms.DataGridView
    Friend WithEvents nom As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents k_code0 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents k_name0 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents k_unit_name0 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents k_unit_price10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents k_unit_barcode0 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents countt As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
End Class
