''' <summary>A4 invoice of the kingdom layout: the inv_a4 layout without the "after discount" and net rows, which print_invoice7 does not fill.</summary>
Public Class inv_netaq
    Inherits inv_a4

    Public Sub New()
        MyBase.New()
        For Each c In {XrLabel17, fs_safi, XrLabel19, fs_safi_a, fs_safi_a_text}
            GroupFooter1.Controls.Remove(c)
        Next
    End Sub
End Class
