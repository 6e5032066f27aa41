''' <summary>
''' A4 invoice of the kingdom layout: the inv_a4 layout without what print_invoice7 does not fill: the tax number, the
''' "after discount", net and balance rows, and the titles of the code, unit, total and discount cells it does not bind.
''' </summary>
Public Class inv_netaq
    Inherits inv_a4

    Public Sub New()
        MyBase.New()
        ReportHeader.Controls.Remove(XrLabel4)
        ReportHeader.Controls.Remove(tax_nom)
        For Each c In {XrLabel5, XrLabel7, XrLabel10, XrLabel11}
            PageHeader.Controls.Remove(c)
        Next
        For Each c In {XrLabel17, fs_safi, XrLabel19, fs_safi_a, fs_safi_a_text, XrLabel22, r_am_s, XrLabel23, r_am_h}
            GroupFooter1.Controls.Remove(c)
        Next
    End Sub
End Class
