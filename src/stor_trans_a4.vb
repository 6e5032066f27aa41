''' <summary>
''' Store transfer on A4 (stor_trans.print_invoice2). Layout in the designer part.
''' </summary>
Public Class stor_trans_a4
End Class
