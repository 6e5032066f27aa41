''' <summary>Restores the database from a backup file.</summary>
Public Class restor
    Inherits backup

    Public Sub New()
        MyBase.New()
        sql = "USE master; RESTORE DATABASE [{0}] FROM DISK = @path WITH REPLACE"
        Button1.Text = "استرجاع نسخة احتياطية"
        Text = "استرجاع نسخة احتياطية"
    End Sub
End Class
