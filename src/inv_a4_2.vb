''' <summary>A4 invoice with line discounts (touch): the inv_a4 layout.</summary>
Public Class inv_a4_2
    Inherits inv_a4
End Class
