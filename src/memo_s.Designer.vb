<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class memo_s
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
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(0, 0)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(360, 330)
        Me.TextBox1.TabIndex = 0
        Me.TextBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox1.Multiline = True
        Me.TextBox1.ReadOnly = True
        Me.TextBox1.Text = "F2   قائمة الأصناف" & vbCrLf & "F3   معلومات الصنف" & vbCrLf & "F5   تعديل الكمية والسعر والخصم" & vbCrLf & "F6   ملخص الدفع" & vbCrLf & "F7   خصائص الصنف (سيريال، شحنة، وصف)" & vbCrLf & "F8   حذف الصنف" & vbCrLf & "F9   حفظ" & vbCrLf & "F10  فاتورة جديدة" & vbCrLf & "F11  إعادة الطباعة" & vbCrLf & "F12  حفظ وطباعة" & vbCrLf & "Esc  إغلاق قائمة الأصناف" & vbCrLf & "سهم لأسفل   فتح قائمة الأصناف"
        '
        'memo_s
        '
        Me.ClientSize = New System.Drawing.Size(360, 330)
        Me.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.KeyPreview = True
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "مفاتيح الاختصار"
        Me.Controls.Add(Me.TextBox1)
        Me.Name = "memo_s"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
End Class
