<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class memo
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
        Me.Label2 = New System.Windows.Forms.Label()
        Me.a2 = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.a3 = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.a4 = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.a5 = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.a6 = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.a7 = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.a8 = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.place1 = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.place2 = New System.Windows.Forms.TextBox()
        Me.Pic1 = New System.Windows.Forms.PictureBox()
        Me.List1 = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader()
        CType(Me.Pic1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(482, 15)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(120, 20)
        Me.Label2.Text = "سعر البيع 1"
        '
        'a2
        '
        Me.a2.Location = New System.Drawing.Point(332, 12)
        Me.a2.Name = "a2"
        Me.a2.Size = New System.Drawing.Size(145, 24)
        Me.a2.TabIndex = 0
        Me.a2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.a2.ReadOnly = True
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(482, 45)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(120, 20)
        Me.Label3.Text = "سعر البيع 2"
        '
        'a3
        '
        Me.a3.Location = New System.Drawing.Point(332, 42)
        Me.a3.Name = "a3"
        Me.a3.Size = New System.Drawing.Size(145, 24)
        Me.a3.TabIndex = 1
        Me.a3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.a3.ReadOnly = True
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(482, 75)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(120, 20)
        Me.Label4.Text = "سعر البيع 3"
        '
        'a4
        '
        Me.a4.Location = New System.Drawing.Point(332, 72)
        Me.a4.Name = "a4"
        Me.a4.Size = New System.Drawing.Size(145, 24)
        Me.a4.TabIndex = 2
        Me.a4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.a4.ReadOnly = True
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(482, 105)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(120, 20)
        Me.Label5.Text = "آخر سعر بيع"
        '
        'a5
        '
        Me.a5.Location = New System.Drawing.Point(332, 102)
        Me.a5.Name = "a5"
        Me.a5.Size = New System.Drawing.Size(145, 24)
        Me.a5.TabIndex = 3
        Me.a5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.a5.ReadOnly = True
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(482, 135)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(120, 20)
        Me.Label6.Text = "سعر الشراء"
        '
        'a6
        '
        Me.a6.Location = New System.Drawing.Point(332, 132)
        Me.a6.Name = "a6"
        Me.a6.Size = New System.Drawing.Size(145, 24)
        Me.a6.TabIndex = 4
        Me.a6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.a6.ReadOnly = True
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(482, 165)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(120, 20)
        Me.Label7.Text = "آخر تكلفة شراء"
        '
        'a7
        '
        Me.a7.Location = New System.Drawing.Point(332, 162)
        Me.a7.Name = "a7"
        Me.a7.Size = New System.Drawing.Size(145, 24)
        Me.a7.TabIndex = 5
        Me.a7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.a7.ReadOnly = True
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(482, 195)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(120, 20)
        Me.Label8.Text = "متوسط التكلفة"
        '
        'a8
        '
        Me.a8.Location = New System.Drawing.Point(332, 192)
        Me.a8.Name = "a8"
        Me.a8.Size = New System.Drawing.Size(145, 24)
        Me.a8.TabIndex = 6
        Me.a8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.a8.ReadOnly = True
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(482, 225)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(120, 20)
        Me.Label9.Text = "المكان 1"
        '
        'place1
        '
        Me.place1.Location = New System.Drawing.Point(332, 222)
        Me.place1.Name = "place1"
        Me.place1.Size = New System.Drawing.Size(145, 24)
        Me.place1.TabIndex = 7
        Me.place1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.place1.ReadOnly = True
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(482, 255)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(120, 20)
        Me.Label10.Text = "المكان 2"
        '
        'place2
        '
        Me.place2.Location = New System.Drawing.Point(332, 252)
        Me.place2.Name = "place2"
        Me.place2.Size = New System.Drawing.Size(145, 24)
        Me.place2.TabIndex = 8
        Me.place2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.place2.ReadOnly = True
        '
        'Pic1
        '
        Me.Pic1.Location = New System.Drawing.Point(12, 12)
        Me.Pic1.Name = "Pic1"
        Me.Pic1.Size = New System.Drawing.Size(310, 180)
        Me.Pic1.TabIndex = 9
        Me.Pic1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pic1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        '
        'List1
        '
        Me.List1.Location = New System.Drawing.Point(12, 200)
        Me.List1.Name = "List1"
        Me.List1.Size = New System.Drawing.Size(310, 82)
        Me.List1.TabIndex = 10
        Me.List1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2})
        Me.List1.FullRowSelect = True
        Me.List1.GridLines = True
        Me.List1.RightToLeftLayout = True
        Me.List1.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "المخزن"
        Me.ColumnHeader1.Width = 180
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "الرصيد"
        Me.ColumnHeader2.Width = 110
        '
        'memo
        '
        Me.ClientSize = New System.Drawing.Size(614, 290)
        Me.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.KeyPreview = True
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "معلومات الصنف"
        Me.Controls.Add(Me.List1)
        Me.Controls.Add(Me.Pic1)
        Me.Controls.Add(Me.place2)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.place1)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.a8)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.a7)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.a6)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.a5)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.a4)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.a3)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.a2)
        Me.Controls.Add(Me.Label2)
        Me.Name = "memo"
        CType(Me.Pic1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents a2 As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents a3 As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents a4 As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents a5 As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents a6 As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents a7 As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents a8 As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents place1 As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents place2 As System.Windows.Forms.TextBox
    Friend WithEvents Pic1 As System.Windows.Forms.PictureBox
    Friend WithEvents List1 As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
End Class
