' Declares the control fields and lifetime handling of a Windows Forms window: column headers,
' labels, text boxes and a picture box, plus SQL command, adapter and dataset fields for data
' work. The constructor builds the controls through InitializeComponent, and Dispose releases the
' components container before the base form releases its own resources.
Imports System.Data.SqlClient
Imports System.Data
Imports System.Math

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class all_f_sale
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Fields declared WithEvents let any method with a Handles clause on them receive their
    ''' events, and assigning a different control to such a field moves those handlers to the new
    ''' object.
    ''' </summary>
    Friend WithEvents sf_khasm_c As System.Windows.Forms.ColumnHeader
    Friend WithEvents sf_total As System.Windows.Forms.ColumnHeader
    Friend WithEvents sf_cost As System.Windows.Forms.ColumnHeader
    Friend WithEvents sf_reph As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents g1 As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents g2 As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents g3 As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents g6 As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents g5 As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents g4 As System.Windows.Forms.TextBox
    Friend WithEvents fs_tak As System.Windows.Forms.ColumnHeader
    Friend WithEvents fs_reph As System.Windows.Forms.ColumnHeader
    Friend WithEvents fs_code0 As System.Windows.Forms.TextBox
    Friend WithEvents fs_code00 As System.Windows.Forms.ColumnHeader
    Friend WithEvents oto00 As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Labl8 As System.Windows.Forms.Label
    Friend WithEvents f_tax As System.Windows.Forms.ColumnHeader
    Friend WithEvents g_tax_l As System.Windows.Forms.Label
    Friend WithEvents g_tax As System.Windows.Forms.TextBox
    Friend WithEvents sf_b_total As System.Windows.Forms.ColumnHeader
    Friend WithEvents sf_tax As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents g2_1 As System.Windows.Forms.TextBox
    Friend WithEvents fs_safi_a As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents fs_code_0 As System.Windows.Forms.TextBox
    Friend WithEvents id_ky As System.Windows.Forms.ColumnHeader
    Friend WithEvents id_ky0 As System.Windows.Forms.TextBox
    Friend WithEvents lok0 As System.Windows.Forms.TextBox
    Friend WithEvents lok As System.Windows.Forms.ColumnHeader
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents ac_code_am As System.Windows.Forms.TextBox
    Friend WithEvents coo As System.Windows.Forms.Label

    ''' <summary>
    ''' These four fields start as Nothing and are shared by every method of this form instance, so
    ''' code using them must assign them first.
    ''' </summary>
    Dim cmd As SqlCommand
    Dim da As SqlDataAdapter
    Dim ds As DataSet
    Dim CON As ClassConvertNO

    ''' <summary>
    ''' InitializeComponent must run before anything touches a control field, because those fields
    ''' are Nothing until it creates them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes sure the base form is disposed even if releasing the components
        ' throws.
        Try
            ' The container is released only on explicit disposal and only if it was created, so a
            ' call with disposing False leaves it alone.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
