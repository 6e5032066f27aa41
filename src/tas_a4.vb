''' <summary>
''' Goods settlement on A4 (tas.print_invoice2). Layout in the designer part.
''' </summary>
Public Class tas_a4
End Class
