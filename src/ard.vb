' Designer-generated half of a Windows Forms form, declaring labelled text boxes for amounts such
' as a total and a tax value, one DevExpress TextEdit, a button, and form-level data fields.
Imports DevExpress.XtraEditors
Imports System.Data.SqlClient
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class ard
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets handlers attach to these controls through Handles clauses.
    ''' </summary>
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
    Friend WithEvents fs_khasm_c As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents fs_safi As System.Windows.Forms.TextBox
    Friend WithEvents Button11 As System.Windows.Forms.Button

    ''' <summary>
    ''' DSet1 is Nothing until assigned, while DSet2 exists from form creation.
    ''' </summary>
    Dim DSet1 As DataSet
    Dim DSet2 As New DataSet
    ''' <summary>
    ''' da1 and CON also stay Nothing until assigned.
    ''' </summary>
    Dim da1 As SqlDataAdapter
    Dim CON As ClassConvertNO
End Class
