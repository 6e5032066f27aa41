''' <summary>A4 sales return: the inv_a4 layout.</summary>
Public Class re_sale_a4
    Inherits inv_a4
End Class
