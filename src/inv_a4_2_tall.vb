''' <summary>tall A4 invoice with line discounts: the inv_a4 layout.</summary>
Public Class inv_a4_2_tall
    Inherits inv_a4
End Class
