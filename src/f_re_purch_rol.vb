''' <summary>
''' Purchase return on roll paper (f_re_purch.print_invoice, all_f_purch.print_invoice_re). Layout in the designer part; units are 0.1 mm.
''' </summary>
Public Class f_re_purch_rol
End Class
