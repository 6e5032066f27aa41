''' <summary>
''' Purchase return on A4 (f_re_purch.print_invoice2, all_f_purch.print_invoice2_re). Layout in the designer part; units are 0.1 mm.
''' </summary>
Public Class f_re_purch_a4
End Class
