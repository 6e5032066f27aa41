''' <summary>Instant production orders (made from a sale).</summary>
Public Class fix_entag
    Inherits all_entag

    Public Sub New()
        MyBase.New()
        kind = "إنتاج فوري"
        Text = "معالجة أوامر الإنتاج الفورية"
    End Sub
End Class
