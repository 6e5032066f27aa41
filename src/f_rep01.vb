''' <summary>The journal list report of all_gornal (print_k): header, one line per entry, totals.</summary>
Public Class f_rep01

End Class
