''' <summary>The invoice note: the caller copies memo back on OK.</summary>
Public Class f_memo
End Class
