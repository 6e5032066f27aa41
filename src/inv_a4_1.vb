''' <summary>A4 invoice with the amount in words: the inv_a4 layout.</summary>
Public Class inv_a4_1
    Inherits inv_a4
End Class
