''' <summary>Yes/No/Cancel question of msgbox_30; the buttons set DialogResult, which the callers read.</summary>
Public Class msgbox_3

End Class
