' Designer half of the all_f_purch Windows form. It frees the form's component container when the
' form is disposed, and declares the labels, text boxes and list column headers that other form
' code works with. It also holds SQL command, adapter and dataset fields for data access, and
' builds its controls through InitializeComponent when constructed.
Imports System.Data
Imports System.Data.SqlClient
Imports tajer.Module1
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraReports.UI
Imports ConnectionStringDialogTest
Imports System.Drawing.Printing

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class all_f_purch
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes the base Dispose run even if disposing the components throws.
        Try
            ' When disposing is False the call comes from finalization, so managed components are
            ' left alone.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets handlers attach to these controls through Handles clauses.
    ''' </summary>
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents g2 As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents g3 As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents g5 As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents g4 As System.Windows.Forms.TextBox
    Friend WithEvents fs_code0 As System.Windows.Forms.TextBox
    Friend WithEvents fs_code00 As System.Windows.Forms.ColumnHeader
    Friend WithEvents oto00 As TextBox
    Friend WithEvents Label17 As Label
    Friend WithEvents Labl8 As Label
    Friend WithEvents g_tax_l As Label
    Friend WithEvents g_tax As TextBox
    Friend WithEvents f_tax As ColumnHeader
    Friend WithEvents sf_tax As ColumnHeader
    Friend WithEvents sf_b_total As ColumnHeader
    Friend WithEvents id_ky0 As TextBox
    Friend WithEvents lok As ColumnHeader
    Friend WithEvents lok0 As TextBox

    ''' <summary>
    ''' These stay Nothing until assigned, so each must be set before it is used.
    ''' </summary>
    Dim cmd As SqlCommand
    Dim da As SqlDataAdapter
    Dim ds As DataSet

    ''' <summary>
    ''' InitializeComponent must run before any control field is touched, since the fields are
    ''' Nothing until then.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub
End Class
