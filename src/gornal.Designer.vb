<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class gornal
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
        Me.Panel1 = New System.Windows.Forms.FlowLayoutPanel()
        Me.hala2 = New System.Windows.Forms.Label()
        Me.hala = New System.Windows.Forms.TextBox()
        Me.oto = New System.Windows.Forms.TextBox()
        Me.id_ky = New System.Windows.Forms.TextBox()
        Me.s_kind = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.gor_id0 = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.gor_date = New DevExpress.XtraEditors.DateEdit()
        Me.gor_time = New DevExpress.XtraEditors.TimeEdit()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.gor_kind = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.aprove = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.gor_memo = New System.Windows.Forms.TextBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Button10 = New System.Windows.Forms.Button()
        Me.dg = New System.Windows.Forms.DataGridView()
        Me.totals = New System.Windows.Forms.Label()
        CType(Me.dg, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.AddRange(New System.Windows.Forms.Control() {Me.hala2, Me.hala, Me.oto, Me.id_ky, Me.s_kind, Me.Label1, Me.gor_id0, Me.Label2, Me.gor_date, Me.gor_time, Me.Label3, Me.gor_kind, Me.Label4, Me.aprove, Me.Label5, Me.gor_memo, Me.Button1, Me.Button4, Me.Button6, Me.Button5, Me.Button10})
        Me.Panel1.AutoSize = True
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Name = "Panel1"
        '
        'hala2
        '
        Me.hala2.AutoSize = True
        Me.hala2.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.hala2.Name = "hala2"
        '
        'hala
        '
        Me.hala.Visible = False
        Me.hala.Name = "hala"
        '
        'oto
        '
        Me.oto.Visible = False
        Me.oto.Name = "oto"
        '
        'id_ky
        '
        Me.id_ky.Visible = False
        Me.id_ky.Name = "id_ky"
        '
        's_kind
        '
        Me.s_kind.Visible = False
        Me.s_kind.Name = "s_kind"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Text = "رقم القيد"
        Me.Label1.Name = "Label1"
        '
        'gor_id0
        '
        Me.gor_id0.ReadOnly = True
        Me.gor_id0.Size = New System.Drawing.Size(60, 20)
        Me.gor_id0.Name = "gor_id0"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Text = "التاريخ"
        Me.Label2.Name = "Label2"
        '
        'gor_date
        '
        Me.gor_date.Size = New System.Drawing.Size(90, 20)
        Me.gor_date.Name = "gor_date"
        '
        'gor_time
        '
        Me.gor_time.Size = New System.Drawing.Size(70, 20)
        Me.gor_time.Name = "gor_time"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Text = "نوع القيد"
        Me.Label3.Name = "Label3"
        '
        'gor_kind
        '
        Me.gor_kind.Items.AddRange(New Object() {"قيد افتتاحي", "قيد ختامي", "قيد عام"})
        Me.gor_kind.Size = New System.Drawing.Size(110, 21)
        Me.gor_kind.Name = "gor_kind"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Text = "حالة القيد"
        Me.Label4.Name = "Label4"
        '
        'aprove
        '
        Me.aprove.Items.AddRange(New Object() {"قيد مبدئي", "قيد معتمد"})
        Me.aprove.Size = New System.Drawing.Size(100, 21)
        Me.aprove.Name = "aprove"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Text = "ملاحظات"
        Me.Label5.Name = "Label5"
        '
        'gor_memo
        '
        Me.gor_memo.Size = New System.Drawing.Size(250, 20)
        Me.gor_memo.Name = "gor_memo"
        '
        'Button1
        '
        Me.Button1.AutoSize = True
        Me.Button1.Text = "حفظ"
        Me.Button1.Name = "Button1"
        '
        'Button4
        '
        Me.Button4.AutoSize = True
        Me.Button4.Text = "جديد"
        Me.Button4.Name = "Button4"
        '
        'Button6
        '
        Me.Button6.AutoSize = True
        Me.Button6.Text = "حذف سطر"
        Me.Button6.Name = "Button6"
        '
        'Button5
        '
        Me.Button5.AutoSize = True
        Me.Button5.Text = "السند الأصلي"
        Me.Button5.Enabled = False
        Me.Button5.Name = "Button5"
        '
        'Button10
        '
        Me.Button10.AutoSize = True
        Me.Button10.Text = "إغلاق"
        Me.Button10.Name = "Button10"
        '
        'dg
        '
        Me.dg.AutoGenerateColumns = False
        Me.dg.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dg.Name = "dg"
        '
        'totals
        '
        Me.totals.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.totals.Size = New System.Drawing.Size(800, 22)
        Me.totals.Name = "totals"
        '
        'gornal
        '
        Me.Controls.Add(Me.dg)
        Me.Controls.Add(Me.totals)
        Me.Controls.Add(Me.Panel1)
        Me.ClientSize = New System.Drawing.Size(900, 450)
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.RightToLeftLayout = True
        Me.Text = "قيد يومية"
        Me.Name = "gornal"
        CType(Me.dg, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents hala2 As System.Windows.Forms.Label
    Friend WithEvents hala As System.Windows.Forms.TextBox
    Friend WithEvents oto As System.Windows.Forms.TextBox
    Friend WithEvents id_ky As System.Windows.Forms.TextBox
    Friend WithEvents s_kind As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents gor_id0 As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents gor_date As DevExpress.XtraEditors.DateEdit
    Friend WithEvents gor_time As DevExpress.XtraEditors.TimeEdit
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents gor_kind As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents aprove As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents gor_memo As System.Windows.Forms.TextBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Button10 As System.Windows.Forms.Button
    Friend WithEvents dg As System.Windows.Forms.DataGridView
    Friend WithEvents totals As System.Windows.Forms.Label
End Class
