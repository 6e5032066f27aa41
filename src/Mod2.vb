Imports System.Data.SqlClient

''' <summary>Message boxes in the program's style, DLookup and NZ.</summary>
Public Module Mod2
    Public Sub msgbox_f0(ByVal message As String)
        MessageBox.Show(message, "", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1, MessageBoxOptions.RightAlign Or MessageBoxOptions.RtlReading)
    End Sub

    ''' <summary>Asks through the default instance of msgbox_3; callers read msgbox_3.DialogResult afterwards.</summary>
    Public Sub msgbox_30(ByVal message As String)
        msgbox_3.Label1.Text = message
        msgbox_3.ShowDialog()
    End Sub

    ''' <summary>criteria may name values @p0, @p1, ... passed after it.</summary>
    Public Function DLookup(ByVal field As String, ByVal table As String, ByVal criteria As String, ByVal ParamArray values() As Object) As Object
        Return FirstValue("SELECT TOP 1 " & field & " FROM " & table & " WHERE " & criteria, values)
    End Function

    ''' <summary>Nothing, DBNull and empty text give 0; anything else comes back as it is.</summary>
    Public Function NZ(ByVal value As Object) As Object
        If value Is Nothing OrElse IsDBNull(value) Then Return 0
        If TypeOf value Is String AndAlso CStr(value) = "" Then Return 0
        Return value
    End Function

    ''' <summary>Binds the rows so that SelectedValue gives valueField.</summary>
    Public Sub ComboBoxData2(ByVal cbo As ComboBox, ByVal table As String, ByVal field As String, ByVal criteria As String, ByVal valueField As String)
        Dim dt As New DataTable
        Using da As New SqlDataAdapter("SELECT * FROM " & table & " WHERE " & criteria, New SqlConnection(Conn.ConnectionString))
            da.Fill(dt)
        End Using
        cbo.DataSource = dt
        cbo.DisplayMember = field
        cbo.ValueMember = valueField
    End Sub
End Module
