''' <summary>Roll receipt of a price offer: the re_sale_rol layout.</summary>
Public Class ard_rol
    Inherits re_sale_rol
End Class
