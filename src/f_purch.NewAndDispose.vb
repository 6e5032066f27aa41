Imports System.Data.OleDb
Imports System.Data.SqlClient
Partial Public Class f_purch
    Inherits System.Windows.Forms.Form

    Dim DSet1 As New DataSet
    Dim DSet2 As New DataSet
    ''' <summary>
    ''' Field initializers run before New, so the query string and connection must already be set
    ''' when this form is created.
    ''' </summary>
    Dim da1 As New SqlDataAdapter(GlobalVariables.SQLstr_f_purch, mod_main.Conn)
    Dim CON As New ClassConvertNO
    Dim div0 As Integer = 0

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
            ' Finally ensures the base form is disposed even if disposing components throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer

End Class
