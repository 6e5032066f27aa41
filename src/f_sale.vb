' Declares the designer fields of a Windows Forms sale form: the columns of a data grid, several
' input and display controls, and private data-access state. Because these fields are Friend
' WithEvents, handlers elsewhere in the partial class can attach to them with Handles clauses, and
' the private fields below are shared by every method of the form instance.
Imports System.Data
Imports System.Data.OleDb
Imports System.Data.SqlClient
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class f_sale
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Each column field holds Nothing until it is assigned, so touching a column before that
    ''' raises NullReferenceException.
    ''' </summary>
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
    ''' This is the only button column in the list; clicks on its cells are raised by the owning
    ''' DataGridView through its cell events, not by the column itself.
    ''' </summary>
    Friend WithEvents edit As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents wasf As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents id_ky1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents shamel As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' Like the columns, these controls are Nothing until they are created and assigned.
    ''' </summary>
    Friend WithEvents k_nosale As System.Windows.Forms.CheckBox
    Friend WithEvents kham01 As System.Windows.Forms.TextBox
    Friend WithEvents kham02 As System.Windows.Forms.CheckBox
    Friend WithEvents Picx2 As System.Windows.Forms.PictureBox
    Friend WithEvents Label11 As System.Windows.Forms.Label

    ''' <summary>
    ''' DSet2 and CON are created where they are declared; DSet1 and the adapter are Nothing until
    ''' assigned, and any use of them before that raises NullReferenceException.
    ''' </summary>
    Private DSet1 As DataSet
    Private DSet2 As New DataSet
    Private da1 As SqlDataAdapter
    Private CON As New ClassConvertNO
    ''' <summary>
    ''' Starts at 0.0 and keeps its value between calls for the life of the form instance.
    ''' </summary>
    Private safi_am_0 As Double
    ''' <summary>
    ''' Starts as False until some code sets it.
    ''' </summary>
    Private mizan_vr As Boolean
End Class
