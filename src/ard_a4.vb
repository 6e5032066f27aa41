''' <summary>A4 price offer: the inv_a4 layout.</summary>
Public Class ard_a4
    Inherits inv_a4
End Class
