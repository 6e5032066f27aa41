''' <summary>A4 invoice with the customer balance: the inv_a4 layout.</summary>
Public Class inv_a4_am
    Inherits inv_a4
End Class
