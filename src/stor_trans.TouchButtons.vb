' Fills and drives the item-code field k_n_nom of the stor_trans form from a grid of touch
' buttons. Each btuchN button keeps an item barcode in its Tag. A click copies that barcode into
' k_n_nom and runs leave_code, or shows a message when the Tag is "0". The remaining handlers open
' the kind_in picker below k_n_nom, start invoice printing with the global print count, open the
' user21 screen for the signed-in user with a prepared query, and pass fs_reph's value to reph_in.
Imports System.Data.SqlClient
Imports System.Management
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraReports.UI
Partial Public Class stor_trans
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' A Tag of "0" marks a button with no barcode assigned, so the handler stops after the message
    ''' and leaves k_n_nom unchanged.
    ''' </summary>
    Private Sub btuch3_Click(sender As Object, e As EventArgs) Handles btuch3.Click
        If btuch3.Tag = "0" Then
            msgbox_f0("لم يتم تعريف رقم باركود لهذا الصنف") : Exit Sub
        Else
            ' The order is fixed: the barcode goes into k_n_nom, focus returns to that field, and
            ' only then does leave_code run.
            k_n_nom.Text = btuch3.Tag : k_n_nom.Focus() : leave_code()
        End If
    End Sub
    ''' <summary>
    ''' This handler and those through btuch20 repeat the btuch3 logic with their own button's Tag,
    ''' so a change to the behaviour must be made in every copy.
    ''' </summary>
    Private Sub btuch4_Click(sender As Object, e As EventArgs) Handles btuch4.Click
        If btuch4.Tag = "0" Then
            msgbox_f0("لم يتم تعريف رقم باركود لهذا الصنف") : Exit Sub
        Else
            k_n_nom.Text = btuch4.Tag : k_n_nom.Focus() : leave_code()
        End If
    End Sub
    Private Sub btuch5_Click(sender As Object, e As EventArgs) Handles btuch5.Click
        If btuch5.Tag = "0" Then
            msgbox_f0("لم يتم تعريف رقم باركود لهذا الصنف") : Exit Sub
        Else
            k_n_nom.Text = btuch5.Tag : k_n_nom.Focus() : leave_code()
        End If
    End Sub
    Private Sub btuch6_Click(sender As Object, e As EventArgs) Handles btuch6.Click
        If btuch6.Tag = "0" Then
            msgbox_f0("لم يتم تعريف رقم باركود لهذا الصنف") : Exit Sub
        Else
            k_n_nom.Text = btuch6.Tag : k_n_nom.Focus() : leave_code()
        End If
    End Sub
    Private Sub btuch7_Click(sender As Object, e As EventArgs) Handles btuch7.Click
        If btuch7.Tag = "0" Then
            msgbox_f0("لم يتم تعريف رقم باركود لهذا الصنف") : Exit Sub
        Else
            k_n_nom.Text = btuch7.Tag : k_n_nom.Focus() : leave_code()
        End If
    End Sub
    Private Sub btuch8_Click(sender As Object, e As EventArgs) Handles btuch8.Click
        If btuch8.Tag = "0" Then
            msgbox_f0("لم يتم تعريف رقم باركود لهذا الصنف") : Exit Sub
        Else
            k_n_nom.Text = btuch8.Tag : k_n_nom.Focus() : leave_code()
        End If
    End Sub
    Private Sub btuch9_Click(sender As Object, e As EventArgs) Handles btuch9.Click
        If btuch9.Tag = "0" Then
            msgbox_f0("لم يتم تعريف رقم باركود لهذا الصنف") : Exit Sub
        Else
            k_n_nom.Text = btuch9.Tag : k_n_nom.Focus() : leave_code()
        End If
    End Sub
    ''' <summary>
    ''' As with the buttons above, only the exact Tag text "0" counts as unassigned, and any other
    ''' Tag value is copied into k_n_nom.
    ''' </summary>
    Private Sub btuch10_Click(sender As Object, e As EventArgs) Handles btuch10.Click
        If btuch10.Tag = "0" Then
            msgbox_f0("لم يتم تعريف رقم باركود لهذا الصنف") : Exit Sub
        Else
            k_n_nom.Text = btuch10.Tag : k_n_nom.Focus() : leave_code()
        End If
    End Sub
    Private Sub btuch11_Click(sender As Object, e As EventArgs) Handles btuch11.Click
        If btuch11.Tag = "0" Then
            msgbox_f0("لم يتم تعريف رقم باركود لهذا الصنف") : Exit Sub
        Else
            k_n_nom.Text = btuch11.Tag : k_n_nom.Focus() : leave_code()
        End If
    End Sub
    Private Sub btuch12_Click(sender As Object, e As EventArgs) Handles btuch12.Click
        If btuch12.Tag = "0" Then
            msgbox_f0("لم يتم تعريف رقم باركود لهذا الصنف") : Exit Sub
        Else
            k_n_nom.Text = btuch12.Tag : k_n_nom.Focus() : leave_code()
        End If
    End Sub
    Private Sub btuch13_Click(sender As Object, e As EventArgs) Handles btuch13.Click
        If btuch13.Tag = "0" Then
            msgbox_f0("لم يتم تعريف رقم باركود لهذا الصنف") : Exit Sub
        Else
            k_n_nom.Text = btuch13.Tag : k_n_nom.Focus() : leave_code()
        End If
    End Sub
    Private Sub btuch14_Click(sender As Object, e As EventArgs) Handles btuch14.Click
        If btuch14.Tag = "0" Then
            msgbox_f0("لم يتم تعريف رقم باركود لهذا الصنف") : Exit Sub
        Else
            k_n_nom.Text = btuch14.Tag : k_n_nom.Focus() : leave_code()
        End If
    End Sub
    Private Sub btuch15_Click(sender As Object, e As EventArgs) Handles btuch15.Click
        If btuch15.Tag = "0" Then
            msgbox_f0("لم يتم تعريف رقم باركود لهذا الصنف") : Exit Sub
        Else
            k_n_nom.Text = btuch15.Tag : k_n_nom.Focus() : leave_code()
        End If
    End Sub
    Private Sub btuch16_Click(sender As Object, e As EventArgs) Handles btuch16.Click
        If btuch16.Tag = "0" Then
            msgbox_f0("لم يتم تعريف رقم باركود لهذا الصنف") : Exit Sub
        Else
            k_n_nom.Text = btuch16.Tag : k_n_nom.Focus() : leave_code()
        End If
    End Sub
    Private Sub btuch17_Click(sender As Object, e As EventArgs) Handles btuch17.Click
        If btuch17.Tag = "0" Then
            msgbox_f0("لم يتم تعريف رقم باركود لهذا الصنف") : Exit Sub
        Else
            k_n_nom.Text = btuch17.Tag : k_n_nom.Focus() : leave_code()
        End If
    End Sub
    Private Sub btuch18_Click(sender As Object, e As EventArgs) Handles btuch18.Click
        If btuch18.Tag = "0" Then
            msgbox_f0("لم يتم تعريف رقم باركود لهذا الصنف") : Exit Sub
        Else
            k_n_nom.Text = btuch18.Tag : k_n_nom.Focus() : leave_code()
        End If
    End Sub
    Private Sub btuch19_Click(sender As Object, e As EventArgs) Handles btuch19.Click
        If btuch19.Tag = "0" Then
            msgbox_f0("لم يتم تعريف رقم باركود لهذا الصنف") : Exit Sub
        Else
            k_n_nom.Text = btuch19.Tag : k_n_nom.Focus() : leave_code()
        End If
    End Sub
    ''' <summary>
    ''' This is the last button of the grid that this form handles.
    ''' </summary>
    Private Sub btuch20_Click(sender As Object, e As EventArgs) Handles btuch20.Click
        If btuch20.Tag = "0" Then
            msgbox_f0("لم يتم تعريف رقم باركود لهذا الصنف") : Exit Sub
        Else
            k_n_nom.Text = btuch20.Tag : k_n_nom.Focus() : leave_code()
        End If
    End Sub
    ''' <summary>
    ''' This has the same body as But7_Click, but it carries no Handles clause, so it runs only if
    ''' it is wired up elsewhere.
    ''' </summary>
    Private Sub CheckButton1_CheckedChanged_2(sender As Object, e As EventArgs)
        kind_in.Left = k_n_nom.Left + k_n_nom.Width - kind_in.Width
        kind_in.Top = k_n_nom.Top + 3 * k_n_nom.Height + 5
        kind_in.s1.Text = k_n_nom.Text
        kind_in.stor_name0.Text = stor_name.Text
        kind_in.f.Text = "stor_trans"
        kind_in.fill_all_kinds()
        kind_in.Show() : k_n_nom.Focus()

    End Sub

    ''' <summary>
    ''' The right edge of kind_in is aligned with the right edge of k_n_nom, and kind_in sits three
    ''' field heights plus 5 pixels below the field's top. For example, with Left 100, Width 200,
    ''' Top 40 and Height 20 for k_n_nom, and Width 150 for kind_in, kind_in opens at Left 150 and
    ''' Top 105.
    ''' </summary>
    Private Sub But7_Click(sender As Object, e As EventArgs) Handles But7.Click
        kind_in.Left = k_n_nom.Left + k_n_nom.Width - kind_in.Width
        kind_in.Top = k_n_nom.Top + 3 * k_n_nom.Height + 5
        ' The picker gets the typed text, the store name and the name of the calling form before
        ' fill_all_kinds runs, so the list is built from those values.
        kind_in.s1.Text = k_n_nom.Text
        kind_in.stor_name0.Text = stor_name.Text
        kind_in.f.Text = "stor_trans"
        kind_in.fill_all_kinds()
        ' Focus goes back to k_n_nom after Show, so the user can keep typing while the picker is
        ' visible.
        kind_in.Show() : k_n_nom.Focus()
    End Sub

    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click

        ' c_print must be set from the global print count before print_invoice2 is called.
        c_print = GlobalVariables.u_print_count
        print_invoice2()
    End Sub

    Private Sub Button7_Click_3(sender As Object, e As EventArgs) Handles Button7.Click
        ' The current user is written into user21 and into the globals before t_Open_user21 runs,
        ' so that routine sees this user's values.
        user21.uu.Text = My.Settings.user_in
        GlobalVariables.uu_ss = My.Settings.user_in
        ' Single quotes in the user name are doubled inside the SQL literal, so a name such as
        ' O'Neil becomes O''Neil.
        GlobalVariables.SQLstr_users2 = "SELECT * FROM users WHERE U_username='" & Replace(My.Settings.user_in, "'", "''") & "'"
        user21.Show() : user21.t_Open_user21()
    End Sub

    Private Sub Button9_Click_1(sender As Object, e As EventArgs)
        ' Val reads only the leading numeric part and uses "." as the decimal separator, so
        ' "12abc" gives 12. CDbl follows the current culture and throws on non-numeric text, so
        ' the two fields can differ, or this line can fail, for the same input.
        reph_in.rep1.Text = Val(fs_reph.Text)
        reph_in.rep0.Text = CDbl(fs_reph.Text)
        reph_in.Show()
    End Sub
End Class
