''' <summary>
''' Purchase invoice on roll paper (f_purch.print_invoice, all_f_purch.print_invoice). Layout in the designer part; units are 0.1 mm.
''' </summary>
Public Class f_purch_rol
End Class
