''' <summary>A4 invoice: header, lines and totals (layout in the designer part); the A4 prints of the sales, touch, return and quote screens fill it.</summary>
Public Class inv_a4
End Class
