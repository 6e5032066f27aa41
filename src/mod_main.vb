Imports System.Data.SqlClient

''' <summary>The program's one connection and the lookups and list fillers that every screen calls bare.</summary>
Public Module mod_main
    ''' <summary>Opened and closed by each caller; its text comes from conn.txt beside the exe.</summary>
    Public Conn As New SqlConnection(DecryptConnection(System.IO.File.ReadAllText(Application.StartupPath & "\conn.txt", System.Text.Encoding.GetEncoding("windows-1256")).Replace(vbCrLf, "").Replace(vbLf, "")))

    ''' <summary>The file's encryption is not rebuilt: the text is handed back as it is.</summary>
    Public Function DecryptConnection(ByVal cipher As String) As String
        Return cipher.Trim()
    End Function

    ''' <summary>Runs a query on a connection of its own (callers hold Conn open) and gives the first value, DBNull.Value when no row; values go in as @p0, @p1, ...</summary>
    Friend Function FirstValue(ByVal sql As String, ByVal ParamArray values() As Object) As Object
        Using cn As New SqlConnection(Conn.ConnectionString), cmd As New SqlCommand(sql, cn)
            For i As Integer = 0 To values.Length - 1
                cmd.Parameters.AddWithValue("@p" & i, values(i))
            Next
            cn.Open()
            Dim v As Object = cmd.ExecuteScalar()
            If v Is Nothing Then Return DBNull.Value
            Return v
        End Using
    End Function

    ''' <summary>The logo at logopath as a copy, so the file is not held open while a report keeps the picture.</summary>
    Public Function LogoImage() As Image
        Using img As Image = Image.FromFile(logopath)
            Return New Bitmap(img)
        End Using
    End Function

    Public Function DLookup2(ByVal field As String, ByVal table As String) As Object
        Return FirstValue("SELECT TOP 1 " & field & " FROM " & table)
    End Function

    Public Function DLast(ByVal orderField As String, ByVal valueField As String, ByVal table As String, ByVal criteria As String, ByVal ParamArray values() As Object) As Object
        Return FirstValue("SELECT TOP 1 " & valueField & " FROM " & table & " WHERE " & criteria & " ORDER BY " & orderField & " DESC", values)
    End Function

    Public Function Dsum(ByVal field As String, ByVal table As String, ByVal criteria As String, ByVal ParamArray values() As Object) As Double
        Dim v As Object = FirstValue("SELECT SUM(" & field & ") FROM " & table & " WHERE " & criteria, values)
        If IsDBNull(v) Then Return 0
        Return CDbl(v)
    End Function

    Private Sub FillCombo(ByVal cbo As ComboBox, ByVal sql As String)
        Dim items As New List(Of Object)
        Using cn As New SqlConnection(Conn.ConnectionString), cmd As New SqlCommand(sql, cn)
            cn.Open()
            Using r As SqlDataReader = cmd.ExecuteReader()
                While r.Read()
                    If Not r.IsDBNull(0) Then items.Add(r.GetValue(0))
                End While
            End Using
        End Using
        cbo.DataSource = Nothing
        cbo.Items.Clear()
        cbo.Items.AddRange(items.ToArray())
    End Sub

    Public Sub ComboBoxData(ByVal cbo As ComboBox, ByVal table As String, ByVal field As String, ByVal criteria As String, ByVal orderField As String)
        FillCombo(cbo, "SELECT " & field & " FROM " & table & " WHERE " & criteria & " ORDER BY " & orderField)
    End Sub

    Public Sub ComboBoxData_non(ByVal cbo As ComboBox, ByVal table As String, ByVal field As String, ByVal criteria As String, ByVal orderField As String)
        ComboBoxData(cbo, table, field, criteria, orderField)
    End Sub

    Public Sub ComboBoxData_non3(ByVal cbo As ComboBox, ByVal table As String, ByVal field As String, ByVal orderField As String)
        FillCombo(cbo, "SELECT DISTINCT " & field & " FROM " & table & " ORDER BY " & orderField)
    End Sub

    Public Sub ComboBoxData_all(ByVal cbo As ComboBox, ByVal table As String, ByVal field As String, ByVal orderField As String)
        FillCombo(cbo, "SELECT " & field & " FROM " & table & " ORDER BY " & orderField)
    End Sub

    ''' <summary>Releases the document that journal entry id_ky was posted from: gor_id and gor_id_ky back to the given values, unlocked.</summary>
    Public Sub updat_sanad_gor_re(ByVal table As String, ByVal gor_id As Integer, ByVal gor_id_ky As String, ByVal id_ky As String)
        Using cn As New SqlConnection(Conn.ConnectionString), cmd As New SqlCommand("UPDATE " & table & " SET gor_id=@gor_id, gor_id_ky=@gor_id_ky, lok='False' WHERE gor_id_ky=@id_ky", cn)
            cmd.Parameters.AddWithValue("@gor_id", gor_id)
            cmd.Parameters.AddWithValue("@gor_id_ky", gor_id_ky)
            cmd.Parameters.AddWithValue("@id_ky", id_ky)
            cn.Open()
            cmd.ExecuteNonQuery()
        End Using
    End Sub

    ''' <summary>The same for the accounts' opening balances (sub_acounts).</summary>
    Public Sub updat_sanad_gor_re_ac(ByVal table As String, ByVal gor_id As Integer, ByVal gor_id_ky As String, ByVal id_ky As String)
        updat_sanad_gor_re(table, gor_id, gor_id_ky, id_ky)
    End Sub
End Module
