' Declares, in the designer-generated half of the f_re_purch form, the labels and text fields it
' holds; WithEvents lets Handles clauses in the class bind to their events.
Imports System.Runtime.InteropServices
Imports System.ComponentModel
Imports System.Drawing.Printing
Imports MyBarcode
Imports DevExpress.XtraReports.UI
Imports System.Data.SqlClient
Imports System.Drawing.Drawing2D
Imports DevExpress.XtraEditors
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class f_re_purch
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents lf_tax As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents fs_total As System.Windows.Forms.TextBox
    Friend WithEvents Label41 As System.Windows.Forms.Label
    ''' <summary>
    ''' Unlike fs_total and fs_safi, fs_khasm_c is a DevExpress TextEdit rather than a Windows Forms
    ''' TextBox, so code using it must use the XtraEditors type.
    ''' </summary>
    Friend WithEvents fs_khasm_c As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents fs_safi As System.Windows.Forms.TextBox

End Class
