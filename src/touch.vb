' Declares the controls and data-access fields of a designer-generated Windows Forms form: a set
' of buttons, text boxes and labels, a DataGridView with its column objects, and the datasets, SQL
' adapter and helper that the form's code works through. WithEvents on each control field lets
' methods in the class bind to that control's events with Handles clauses. The imports bring in
' SQL Server client types along with DevExpress editors, reporting and printing types.
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors
Imports DevExpress.XtraReports.UI
Imports System.Management
Imports DevExpress.XtraPrinting


<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class touch
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Declaration order has no effect on where the buttons appear or on tab order, because
    ''' WinForms sets both through control properties, so tuch3 to tuch8 can be reordered here
    ''' safely.
    ''' </summary>
    Friend WithEvents tuch7 As System.Windows.Forms.Button
    Friend WithEvents tuch8 As System.Windows.Forms.Button
    Friend WithEvents tuch5 As System.Windows.Forms.Button
    Friend WithEvents tuch6 As System.Windows.Forms.Button
    Friend WithEvents tuch3 As System.Windows.Forms.Button
    Friend WithEvents tuch4 As System.Windows.Forms.Button
    Friend WithEvents fs_baki As System.Windows.Forms.TextBox
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents fs_madfo As System.Windows.Forms.TextBox
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents fs_safi_a As System.Windows.Forms.TextBox
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents f_tax As System.Windows.Forms.TextBox
    Friend WithEvents lf_tax As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents fs_total As System.Windows.Forms.TextBox
    Friend WithEvents Label41 As System.Windows.Forms.Label
    ''' <summary>
    ''' fs_khasm_c is a DevExpress TextEdit, unlike the neighbouring TextBox fields, so its value
    ''' can also be read through EditValue and it raises DevExpress editor events rather than
    ''' TextBox ones.
    ''' </summary>
    Friend WithEvents fs_khasm_c As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents fs_safi As System.Windows.Forms.TextBox
    Friend WithEvents b_g7 As System.Windows.Forms.Button
    Friend WithEvents b_g6 As System.Windows.Forms.Button
    Friend WithEvents b_g5 As System.Windows.Forms.Button
    Friend WithEvents b_g4 As System.Windows.Forms.Button
    Friend WithEvents b_g3 As System.Windows.Forms.Button
    Friend WithEvents b_g2 As System.Windows.Forms.Button
    Friend WithEvents b_g1 As System.Windows.Forms.Button
    Friend WithEvents tag01 As System.Windows.Forms.TextBox
    Friend WithEvents id_ky As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Keeping each column as its own field lets code reach a column as an object instead of by
    ''' index or name string, so moving a column in the grid does not break those references.
    ''' </summary>
    Friend WithEvents dg As System.Windows.Forms.DataGridView
    Friend WithEvents s As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents sf_k_code As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents sf_k_name As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents sf_k_unit_name As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents sf_raseed As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents sf_count As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents sf_sale As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents sf_b_total As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents sf_khasm_p As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents sf_khasm_c As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents sf_a_total As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents sf_tax As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents sf_total As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents sf_cost As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents sf_reph As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents serials As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents shohna As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents tot As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents fs_code1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents oto_sf As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents setu As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents model As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' edit is the only button column, so a click in it raises the grid's CellContentClick event
    ''' rather than a Button Click, and a handler has to check the column index before acting.
    ''' </summary>
    Friend WithEvents edit As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents wasf As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents id_ky1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents shamel As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents ssm As System.Windows.Forms.TextBox
    Friend WithEvents chk_raseed As System.Windows.Forms.TextBox

    ''' <summary>
    ''' Dim at class level makes these fields Private. Only DSet2 is created here; DSet1 holds
    ''' Nothing until assigned, and reading a member first throws NullReferenceException.
    ''' </summary>
    Dim DSet1 As DataSet
    Dim DSet2 As New DataSet
    ''' <summary>
    ''' da1 is not created here, so a Fill or Update call on it throws until it is assigned.
    ''' </summary>
    Dim da1 As SqlClient.SqlDataAdapter
    ''' <summary>
    ''' CON is also Nothing until something assigns it, so its members cannot be used before then.
    ''' </summary>
    Dim CON As ClassConvertNO
    ''' <summary>
    ''' img_sourc starts as Nothing, so String.IsNullOrEmpty covers it before it is first set.
    ''' </summary>
    Dim img_sourc As String
End Class
