Partial Class entag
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
    Private DSet1 As DataSet = New DataSet
    Private DSet2 As DataSet = New DataSet
    Private DSet22 As New DataSet
    Private da1 As New SqlClient.SqlDataAdapter(GlobalVariables.SQLstr_entag, Conn)
    Private CON As New ClassConvertNO

End Class
