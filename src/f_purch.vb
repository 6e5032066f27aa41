Imports System.Data.OleDb
Imports System.Data.sqlClient
Imports System.Data.SqlTypes
Imports System.Globalization.CultureInfo
Imports System.Math
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class f_purch
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Each column field is declared WithEvents, so any method with a Handles clause on it stays
    ''' attached when the field is reassigned. The column object holds no cell values; those are
    ''' read through the grid's rows by the column's Name or Index.
    ''' </summary>
    Friend WithEvents sf_raseed As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents sf_count As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents sf_sale As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents sf_b_total As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents sf_khasm_p As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents sf_khasm_c As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' Friend lets other forms and modules in the same assembly reach these columns, for example to
    ''' change HeaderText or Visible.
    ''' </summary>
    Friend WithEvents sf_a_total As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents sf_tax As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents sf_total As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents sf_cost As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents sf_reph As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' Text box cells hold plain objects, so an empty cell gives Nothing or DBNull, and code that
    ''' converts values to numbers must test for that first.
    ''' </summary>
    Friend WithEvents serials As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents shohna As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents tot As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents fs_code1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents oto_sf As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents setu As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents model As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' A DataGridViewButtonColumn raises no Click event of its own. Presses on edit reach code
    ''' through the CellContentClick or CellClick event of dg, so handlers must check the column
    ''' index.
    ''' </summary>
    Friend WithEvents edit As System.Windows.Forms.DataGridViewButtonColumn
    ''' <summary>
    ''' The order of these fields sets no display order; each column's DisplayIndex does.
    ''' </summary>
    Friend WithEvents wasf As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents id_ky1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents new_sale As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dev As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' A column with Visible set to False is hidden, but code can still read its cell values.
    ''' </summary>
    Friend WithEvents up_d As System.Windows.Forms.DataGridViewTextBoxColumn

End Class
