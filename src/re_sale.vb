Imports System.Data.SqlClient
Imports System.Windows.Forms.MouseButtons
Imports DevExpress.XtraReports.UI

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class re_sale
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents f_tax As System.Windows.Forms.TextBox
    Friend WithEvents lf_tax As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents fs_total As System.Windows.Forms.TextBox
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents fs_khasm_c As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents fs_safi As System.Windows.Forms.TextBox
    ''' <summary>
    ''' The partial Windows.Forms path only resolves while System is an imported namespace. A
    ''' Windows namespace declared under welnerex would take precedence over it.
    ''' </summary>
    Friend WithEvents Button9 As Windows.Forms.Button
    Friend WithEvents chk_raseed As Windows.Forms.TextBox
    Friend WithEvents ssm As Windows.Forms.TextBox

    ''' <summary>
    ''' Both names get the DataSet type, since one As clause covers every name in a VB Dim list.
    ''' Class-level Dim is Private, and both are created where they are declared.
    ''' </summary>
    Dim DSet1, DSet2 As New DataSet
    ''' <summary>
    ''' A single adapter is shared by the whole form. Fill and Update open a closed connection and
    ''' close it again afterwards, but they leave an already open connection open.
    ''' </summary>
    Dim da1 As SqlDataAdapter
    ''' <summary>
    ''' The field stays Nothing until assigned, so any member called on it before then throws
    ''' NullReferenceException.
    ''' </summary>
    Dim CON As ClassConvertNO
End Class
