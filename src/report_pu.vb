''' <summary>
''' List of purchase documents (all_f_purch.print_report). Layout in the designer part; units are 0.1 mm.
''' </summary>
Public Class report_pu
End Class
