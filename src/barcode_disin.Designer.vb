<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class barcode_disin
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.k_unit_barcode = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.countt = New System.Windows.Forms.TextBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label1, Me.k_unit_barcode, Me.Label2, Me.countt, Me.Button1})
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.FlowDirection = System.Windows.Forms.FlowDirection.TopDown
        Me.Panel1.Padding = New System.Windows.Forms.Padding(10)
        Me.Panel1.Name = "Panel1"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Text = "باركود الصنف"
        Me.Label1.Name = "Label1"
        '
        'k_unit_barcode
        '
        Me.k_unit_barcode.Size = New System.Drawing.Size(200, 20)
        Me.k_unit_barcode.Name = "k_unit_barcode"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Text = "عدد الملصقات"
        Me.Label2.Name = "Label2"
        '
        'countt
        '
        Me.countt.Size = New System.Drawing.Size(60, 20)
        Me.countt.Text = "1"
        Me.countt.Name = "countt"
        '
        'Button1
        '
        Me.Button1.AutoSize = True
        Me.Button1.Text = "معاينة وطباعة"
        Me.Button1.Name = "Button1"
        '
        'barcode_disin
        '
        Me.Controls.Add(Me.Panel1)
        Me.ClientSize = New System.Drawing.Size(260, 190)
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.RightToLeftLayout = True
        Me.Text = "تصميم ملصقات الباركود للاصناف"
        Me.Name = "barcode_disin"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents k_unit_barcode As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents countt As System.Windows.Forms.TextBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
End Class
