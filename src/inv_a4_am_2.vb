''' <summary>A4 invoice with the customer balance and price 3: the inv_a4 layout.</summary>
Public Class inv_a4_am_2
    Inherits inv_a4
End Class
