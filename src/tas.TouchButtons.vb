' Drives quick item entry on the tas form from a grid of touch buttons, each of which carries a
' barcode in its Tag. A click copies that barcode into the k_n_nom code box, focuses it and calls
' leave_code, so a button press and a typed code go through one lookup routine. A Tag of "0" marks
' a button with no barcode, and the handler stops with a message instead. The remaining handlers
' open the kind_in item picker just below the code box, reprint the invoice, open user21 for the
' saved user and pass a number to reph_in.
Partial Public Class tas
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Every btuchN handler in this series follows this same pattern and only the button differs,
    ''' so a change to the flow has to be repeated in each one.
    ''' </summary>
    Private Sub btuch4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btuch4.Click
        ' Tag is compared as a string, and "0" is the marker for an unassigned button; the early
        ' exit keeps leave_code from running with a zero code, and the message tells the user that
        ' no barcode is defined for this item.
        If btuch4.Tag = "0" Then
            msgbox_f0("لم يتم تعريف رقم باركود لهذا الصنف")
            Exit Sub
        End If
        k_n_nom.Text = btuch4.Tag
        ' Focus moves to the code box before leave_code runs, so input continues from that box
        ' after the lookup.
        k_n_nom.Focus()
        leave_code()
    End Sub

    Private Sub btuch5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btuch5.Click
        If btuch5.Tag = "0" Then
            msgbox_f0("لم يتم تعريف رقم باركود لهذا الصنف")
            Exit Sub
        End If
        k_n_nom.Text = btuch5.Tag
        k_n_nom.Focus()
        leave_code()
    End Sub

    Private Sub btuch6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btuch6.Click
        If btuch6.Tag = "0" Then
            msgbox_f0("لم يتم تعريف رقم باركود لهذا الصنف")
            Exit Sub
        End If
        k_n_nom.Text = btuch6.Tag
        k_n_nom.Focus()
        leave_code()
    End Sub

    Private Sub btuch7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btuch7.Click
        If btuch7.Tag = "0" Then
            msgbox_f0("لم يتم تعريف رقم باركود لهذا الصنف")
            Exit Sub
        End If
        k_n_nom.Text = btuch7.Tag
        k_n_nom.Focus()
        leave_code()
    End Sub

    Private Sub btuch8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btuch8.Click
        If btuch8.Tag = "0" Then
            msgbox_f0("لم يتم تعريف رقم باركود لهذا الصنف")
            Exit Sub
        End If
        k_n_nom.Text = btuch8.Tag
        k_n_nom.Focus()
        leave_code()
    End Sub

    Private Sub btuch9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btuch9.Click
        If btuch9.Tag = "0" Then
            msgbox_f0("لم يتم تعريف رقم باركود لهذا الصنف")
            Exit Sub
        End If
        k_n_nom.Text = btuch9.Tag
        k_n_nom.Focus()
        leave_code()
    End Sub

    Private Sub btuch10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btuch10.Click
        If btuch10.Tag = "0" Then
            msgbox_f0("لم يتم تعريف رقم باركود لهذا الصنف")
            Exit Sub
        End If
        k_n_nom.Text = btuch10.Tag
        k_n_nom.Focus()
        leave_code()
    End Sub

    Private Sub btuch11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btuch11.Click
        If btuch11.Tag = "0" Then
            msgbox_f0("لم يتم تعريف رقم باركود لهذا الصنف")
            Exit Sub
        End If
        k_n_nom.Text = btuch11.Tag
        k_n_nom.Focus()
        leave_code()
    End Sub

    Private Sub btuch12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btuch12.Click
        If btuch12.Tag = "0" Then
            msgbox_f0("لم يتم تعريف رقم باركود لهذا الصنف")
            Exit Sub
        End If
        k_n_nom.Text = btuch12.Tag
        k_n_nom.Focus()
        leave_code()
    End Sub

    Private Sub btuch13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btuch13.Click
        If btuch13.Tag = "0" Then
            msgbox_f0("لم يتم تعريف رقم باركود لهذا الصنف")
            Exit Sub
        End If
        k_n_nom.Text = btuch13.Tag
        k_n_nom.Focus()
        leave_code()
    End Sub

    Private Sub btuch14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btuch14.Click
        If btuch14.Tag = "0" Then
            msgbox_f0("لم يتم تعريف رقم باركود لهذا الصنف")
            Exit Sub
        End If
        k_n_nom.Text = btuch14.Tag
        k_n_nom.Focus()
        leave_code()
    End Sub

    Private Sub btuch15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btuch15.Click
        If btuch15.Tag = "0" Then
            msgbox_f0("لم يتم تعريف رقم باركود لهذا الصنف")
            Exit Sub
        End If
        k_n_nom.Text = btuch15.Tag
        k_n_nom.Focus()
        leave_code()
    End Sub

    Private Sub btuch16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btuch16.Click
        If btuch16.Tag = "0" Then
            msgbox_f0("لم يتم تعريف رقم باركود لهذا الصنف")
            Exit Sub
        End If
        k_n_nom.Text = btuch16.Tag
        k_n_nom.Focus()
        leave_code()
    End Sub

    Private Sub btuch17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btuch17.Click
        If btuch17.Tag = "0" Then
            msgbox_f0("لم يتم تعريف رقم باركود لهذا الصنف")
            Exit Sub
        End If
        k_n_nom.Text = btuch17.Tag
        k_n_nom.Focus()
        leave_code()
    End Sub

    Private Sub btuch18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btuch18.Click
        If btuch18.Tag = "0" Then
            msgbox_f0("لم يتم تعريف رقم باركود لهذا الصنف")
            Exit Sub
        End If
        k_n_nom.Text = btuch18.Tag
        k_n_nom.Focus()
        leave_code()
    End Sub

    Private Sub btuch19_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btuch19.Click
        If btuch19.Tag = "0" Then
            msgbox_f0("لم يتم تعريف رقم باركود لهذا الصنف")
            Exit Sub
        End If
        k_n_nom.Text = btuch19.Tag
        k_n_nom.Focus()
        leave_code()
    End Sub

    ''' <summary>
    ''' btuch20 is the last of the series that starts at btuch4; any new touch button needs its own
    ''' handler with the same guard.
    ''' </summary>
    Private Sub btuch20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btuch20.Click
        If btuch20.Tag = "0" Then
            msgbox_f0("لم يتم تعريف رقم باركود لهذا الصنف")
            Exit Sub
        End If
        k_n_nom.Text = btuch20.Tag
        k_n_nom.Focus()
        leave_code()
    End Sub

    ''' <summary>
    ''' Performs the same steps as But7_Click below, so keep the two in step when changing how the
    ''' picker is set up.
    ''' </summary>
    Private Sub CheckButton1_CheckedChanged_2(sender As System.Object, e As System.EventArgs)
        ' Right-aligns the picker with the code box: for a box at Left 100 with Width 200 and a
        ' picker 150 wide, Left = 100 + 200 - 150 = 150, so both right edges sit at 300.
        kind_in.Left = k_n_nom.Left + k_n_nom.Width - kind_in.Width
        ' Places the picker three box-heights plus 5 pixels below the box's top; with Top 40 and
        ' Height 20 that gives 40 + 60 + 5 = 105.
        kind_in.Top = k_n_nom.Top + 3 * k_n_nom.Height + 5
        kind_in.s1.Text = k_n_nom.Text
        kind_in.stor_name0.Text = stor_name.Text
        kind_in.f.Text = "tas"
        kind_in.fill_all_kinds()
        kind_in.Show()
        k_n_nom.Focus()
    End Sub

    Private Sub But7_Click(sender As System.Object, e As System.EventArgs) Handles But7.Click
        kind_in.Left = k_n_nom.Left + k_n_nom.Width - kind_in.Width
        kind_in.Top = k_n_nom.Top + 3 * k_n_nom.Height + 5
        ' The current code, the store name and the form name "tas" are all written into kind_in
        ' before fill_all_kinds is called.
        kind_in.s1.Text = k_n_nom.Text
        kind_in.stor_name0.Text = stor_name.Text
        kind_in.f.Text = "tas"
        kind_in.fill_all_kinds()
        kind_in.Show()
        k_n_nom.Focus()
    End Sub

    Private Sub Button5_Click(sender As System.Object, e As System.EventArgs) Handles Button5.Click
        ' c_print is loaded from u_print_count first, so print_invoice2 starts from that count.
        c_print = u_print_count
        print_invoice2()
    End Sub

    Private Sub Button7_Click_3(sender As System.Object, e As System.EventArgs) Handles Button7.Click
        user21.uu.Text = My.Settings.user_in
        uu_ss = My.Settings.user_in
        ' Single quotes in the user name are doubled so the name stays one SQL string literal; a
        ' name ab'c becomes ab''c.
        SQLstr_users2 = "SELECT * FROM users WHERE U_username='" & Replace(My.Settings.user_in, "'", "''") & "'"
        ' The query text and uu_ss are set before user21 is shown and t_Open_user21 is called.
        user21.Show()
        user21.t_Open_user21()
    End Sub

    Private Sub Button9_Click_1(sender As System.Object, e As System.EventArgs)
        ' Val reads only the leading number and yields 0 for text that does not start with one,
        ' while CDbl converts the whole text and throws if it cannot; "12abc" gives 12 from Val
        ' but an error from CDbl.
        reph_in.rep1.Text = Val(fs_reph.Text)
        reph_in.rep0.Text = CDbl(fs_reph.Text)
        reph_in.Show()
    End Sub

End Class
