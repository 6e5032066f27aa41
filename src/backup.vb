Imports System.Data.SqlClient
''' <summary>Backs the database up to a file (restor, which inherits it, restores from one).</summary>
Public Class backup
    Protected sql As String = "BACKUP DATABASE [{0}] TO DISK = @path"

    Private Sub backup_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If path.Text = "" Then path.Text = NZ(DLookup2("bak", "prop")).ToString.TrimEnd("\"c) & "\welnerex_" & Date.Now.ToString("yyyyMMdd_HHmm") & ".bak"
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Try
            Using cn As New SqlConnection(Conn.ConnectionString), cmd As New SqlCommand(String.Format(sql, Conn.Database), cn)
                cmd.Parameters.AddWithValue("@path", path.Text)
                cn.Open()
                cmd.ExecuteNonQuery()
            End Using
            msgbox_f0("تمت العملية بنجاح")
            Me.Close()
        Catch ex As Exception
            msgbox_f0(ex.Message)
        End Try
    End Sub
End Class
