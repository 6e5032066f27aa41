<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class reph_in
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(reph_in))
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.Button9 = New System.Windows.Forms.Button()
        Me.Lbl1 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.rep0 = New DevExpress.XtraEditors.TextEdit()
        Me.rep1 = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.f = New System.Windows.Forms.TextBox()
        CType(Me.rep0.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "check2.png")
        Me.ImageList1.Images.SetKeyName(1, "Shutdown-4823.png")
        Me.ImageList1.Images.SetKeyName(2, "undo (2).png")
        Me.ImageList1.Images.SetKeyName(3, "undo.png")
        '
        'Button9
        '
        Me.Button9.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button9.BackColor = System.Drawing.SystemColors.Control
        Me.Button9.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button9.FlatAppearance.BorderSize = 0
        Me.Button9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button9.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.Button9.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button9.ImageIndex = 1
        Me.Button9.ImageList = Me.ImageList1
        Me.Button9.Location = New System.Drawing.Point(59, 216)
        Me.Button9.Name = "Button9"
        Me.Button9.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Button9.Size = New System.Drawing.Size(144, 42)
        Me.Button9.TabIndex = 1
        Me.Button9.Text = "إغلاق"
        Me.Button9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button9.UseVisualStyleBackColor = False
        '
        'Lbl1
        '
        Me.Lbl1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Lbl1.Font = New System.Drawing.Font("justagain DIN", 17.0!)
        Me.Lbl1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(168, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.Lbl1.Location = New System.Drawing.Point(8, 1)
        Me.Lbl1.Name = "Lbl1"
        Me.Lbl1.Size = New System.Drawing.Size(247, 53)
        Me.Lbl1.TabIndex = 167
        Me.Lbl1.Text = "حاسبة الربح المتوقع للفاتورة"
        Me.Lbl1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("justagain DIN", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(69, 54)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(124, 28)
        Me.Label1.TabIndex = 170
        Me.Label1.Text = "الربح قبل الخصم"
        '
        'rep0
        '
        Me.rep0.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rep0.EditValue = "0"
        Me.rep0.EnterMoveNextControl = True
        Me.rep0.Location = New System.Drawing.Point(59, 82)
        Me.rep0.Name = "rep0"
        Me.rep0.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.rep0.Properties.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!)
        Me.rep0.Properties.Appearance.Options.UseBackColor = True
        Me.rep0.Properties.Appearance.Options.UseFont = True
        Me.rep0.Properties.Appearance.Options.UseTextOptions = True
        Me.rep0.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.rep0.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.rep0.Size = New System.Drawing.Size(144, 36)
        Me.rep0.TabIndex = 182
        Me.rep0.TabStop = False
        '
        'rep1
        '
        Me.rep1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rep1.BackColor = System.Drawing.Color.FromArgb(CType(CType(34, Byte), Integer), CType(CType(151, Byte), Integer), CType(CType(83, Byte), Integer))
        Me.rep1.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!)
        Me.rep1.Location = New System.Drawing.Point(59, 152)
        Me.rep1.Name = "rep1"
        Me.rep1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.rep1.Size = New System.Drawing.Size(144, 35)
        Me.rep1.TabIndex = 0
        Me.rep1.Text = "0"
        Me.rep1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label2
        '
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("justagain DIN", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(70, 124)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(123, 28)
        Me.Label2.TabIndex = 183
        Me.Label2.Text = "الربح بعد الخصم"
        '
        'f
        '
        Me.f.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.f.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.f.Location = New System.Drawing.Point(34, 12)
        Me.f.Name = "f"
        Me.f.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.f.Size = New System.Drawing.Size(39, 24)
        Me.f.TabIndex = 187
        Me.f.Text = "0"
        Me.f.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.f.Visible = False
        '
        'reph_in
        '
        Me.AcceptButton = Me.Button9
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(264, 280)
        Me.ControlBox = False
        Me.Controls.Add(Me.f)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.rep1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Lbl1)
        Me.Controls.Add(Me.Button9)
        Me.Controls.Add(Me.rep0)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "reph_in"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "الربح"
        CType(Me.rep0.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents Lbl1 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents rep0 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents rep1 As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents f As System.Windows.Forms.TextBox
End Class
