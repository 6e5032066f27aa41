' On click, reads two tables over the shared connection, puts them in one DataSet and links their
' first columns as parent and child.
Imports System.Data.SqlClient

Public Class Form1
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

        Conn.Open()
        Dim cm As New SqlCommand("select * from user_year", Conn)
        Dim d1 As New DataTable
        Dim d2 As New DataTable
        Try
            Dim da As New SqlDataAdapter(cm)
            da.Fill(d1)
            cm = New SqlCommand("select * from UserDetail", Conn)
            ' One adapter serves both reads by swapping its select command.
            da.SelectCommand = cm
            da.Fill(d2)
        Finally
            Conn.Close()
        End Try

        Dim ds As New DataSet()
        ds.Tables.Add(d1)
        ds.Tables.Add(d2)
        ' True makes Add put a unique constraint on the user_year column and a foreign key on
        ' UserDetail, so Add throws on duplicate parent values or child rows without a parent.
        Dim drel As New DataRelation("", ds.Tables(0).Columns(0), ds.Tables(1).Columns(0), True)
        ds.Relations.Add(drel)


    End Sub
End Class
