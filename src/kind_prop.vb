''' <summary>
''' Line options of the selected grid line: serials, shipment, description and unit cost. The
''' caller (named in f; frm "new" = last line, "edit" = selected line) copies them back on OK.
''' </summary>
Public Class kind_prop

    ''' <summary>The unit cost is written back only when serials are in use (u_use_serial).</summary>
    Private Sub kind_prop_VisibleChanged(ByVal sender As Object, ByVal e As EventArgs) Handles Me.VisibleChanged
        If Visible Then
            cost.Enabled = u_use_serial
            serials.Focus()
        End If
    End Sub
End Class
