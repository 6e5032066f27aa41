''' <summary>A4 invoice of the kingdom layout: the inv_a4 layout.</summary>
Public Class inv_netaq
    Inherits inv_a4
End Class
