''' <summary>
''' Stock count on A4 (gard.print_invoice2; entag.print_invoice2 prints the production order with it). Layout in the designer part.
''' </summary>
Public Class gard_a4
End Class
