''' <summary>Roll receipt of a sales return (layout in the designer part).</summary>
Public Class re_sale_rol
End Class
