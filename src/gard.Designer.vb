Partial Class gard
    Inherits System.Windows.Forms.Form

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
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Dim DSet1 As New DataSet
    Dim DSet2 As New DataSet
    Dim da1 As New SqlClient.SqlDataAdapter(GlobalVariables.SQLstr_gard, mod_main.Conn)
    Dim CON As New ClassConvertNO


End Class
