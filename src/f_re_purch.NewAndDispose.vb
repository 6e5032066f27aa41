' Part of the purchase-return form that holds its datasets and a query adapter, builds the
' designer controls, and releases them on disposal.
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraReports.UI
Imports System.Data.SqlClient

Partial Public Class f_re_purch
    Inherits System.Windows.Forms.Form

    Dim DSet1 As New DataSet
    Dim DSet2 As New DataSet
    ''' <summary>
    ''' Built when the form is constructed, from the values SQLstr_f_re_purch and Conn hold at that
    ''' moment.
    ''' </summary>
    Dim da1 As New SqlClient.SqlDataAdapter(SQLstr_f_re_purch, Conn)
    Dim CON As New ClassConvertNO

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Inside Finally, so the base form is still disposed even if disposing the components
            ' throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer

End Class
