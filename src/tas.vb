Imports System.Data.SqlClient
Partial Public Class tas
    Inherits System.Windows.Forms.Form

#Region " ----Creat data----"
    Dim DSet1 As New DataSet()
    Dim DSet2 As New DataSet()
    ''' <summary>
    ''' Field initializers run when the form is constructed, so the query text and connection are
    ''' read at that point; later changes to either global are not seen by this adapter.
    ''' </summary>
    Dim da1 As New SqlDataAdapter(GlobalVariables.SQLstr_tas, mod_main.Conn)
    Dim CON As New ClassConvertNO
#End Region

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
            ' In Finally so the base form is still disposed even if disposing the components
            ' throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

End Class
