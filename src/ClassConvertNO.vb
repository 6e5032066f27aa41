''' <summary>An amount in Arabic words with the currency of the settings (prop.curncy, prop.sub_curncy), as the A4 invoices print it.</summary>
Public Class ClassConvertNO
    Private Shared ReadOnly ones() As String = {"", "واحد", "اثنان", "ثلاثة", "أربعة", "خمسة", "ستة", "سبعة", "ثمانية", "تسعة", "عشرة", "أحد عشر", "اثنا عشر", "ثلاثة عشر", "أربعة عشر", "خمسة عشر", "ستة عشر", "سبعة عشر", "ثمانية عشر", "تسعة عشر"}
    Private Shared ReadOnly tens() As String = {"", "", "عشرون", "ثلاثون", "أربعون", "خمسون", "ستون", "سبعون", "ثمانون", "تسعون"}
    Private Shared ReadOnly hundreds() As String = {"", "مائة", "مائتان", "ثلاثمائة", "أربعمائة", "خمسمائة", "ستمائة", "سبعمائة", "ثمانمائة", "تسعمائة"}
    Private Shared ReadOnly groups(,) As String = {{"", "", ""}, {"ألف", "ألفان", "آلاف"}, {"مليون", "مليونان", "ملايين"}, {"مليار", "ملياران", "مليارات"}}

    Private Shared Function Below1000(ByVal n As Integer) As String
        Dim parts As New List(Of String)
        If n >= 100 Then parts.Add(hundreds(n \ 100))
        Dim r As Integer = n Mod 100
        If r >= 20 Then
            If r Mod 10 > 0 Then parts.Add(ones(r Mod 10))
            parts.Add(tens(r \ 10))
        ElseIf r > 0 Then
            parts.Add(ones(r))
        End If
        Return String.Join(" و", parts)
    End Function

    Public Shared Function Words(ByVal n As Long) As String
        If n = 0 Then Return "صفر"
        Dim parts As New List(Of String)
        For g As Integer = 3 To 0 Step -1
            Dim part As Integer = CInt((n \ CLng(10 ^ (3 * g))) Mod 1000)
            If part = 0 Then Continue For
            If g = 0 Then
                parts.Add(Below1000(part))
            ElseIf part = 1 Then
                parts.Add(groups(g, 0))
            ElseIf part = 2 Then
                parts.Add(groups(g, 1))
            ElseIf part <= 10 Then
                parts.Add(Below1000(part) & " " & groups(g, 2))
            Else
                parts.Add(Below1000(part) & " " & groups(g, 0))
            End If
        Next
        Return String.Join(" و", parts)
    End Function

    Public Shared Function ConvertToArabic(ByVal amount As Double) As String
        Dim whole As Long = CLng(Math.Floor(Math.Abs(amount)))
        Dim part As Integer = CInt(Math.Round((Math.Abs(amount) - whole) * 100))
        If part = 100 Then whole += 1 : part = 0
        Dim text As String = "فقط " & Words(whole) & " " & NZ(DLookup2("curncy", "prop")).ToString()
        If part > 0 Then text &= " و" & Words(part) & " " & NZ(DLookup2("sub_curncy", "prop")).ToString()
        Return text & " لا غير"
    End Function
End Class
