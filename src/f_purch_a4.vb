''' <summary>
''' Purchase invoice on A4 (f_purch.print_invoice2, all_f_purch.print_invoice2). Layout in the designer part; units are 0.1 mm.
''' </summary>
Public Class f_purch_a4
End Class
