''' <summary>Help of the sales invoice: its keyboard shortcuts.</summary>
Public Class memo_s
End Class
