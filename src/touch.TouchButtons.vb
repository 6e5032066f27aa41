' Drives a touch sales screen on the touch form: group buttons b_g1 to b_g7 choose a group, item
' buttons tuch1 to tuch16 feed a barcode into the item entry, a keypad dialog sets the quantity,
' and Button6 saves the current sale and starts a new one. Choosing a group highlights its button,
' copies its Tag into tag01, empties every item button through clr and then calls sub_group. An
' item button holds its barcode in Tag. A click copies that barcode into k_n_nom and calls
' leave_code. The shared state is tag01, k_n_nom, countt and the Tag of each item button.
Imports DevExpress.XtraEditors.Mask
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors

Partial Public Class touch
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Resets all sixteen item buttons to a blank state with empty Text, empty Tag and no Image. An
    ''' emptied Tag makes that button's click handler show a message instead of loading an item, so
    ''' a button that is left unfilled after a group change cannot add a stale item.
    ''' </summary>
    Sub clr()
        tuch1.Text = ""
        tuch1.Tag = ""
        tuch1.Image = Nothing
        tuch2.Text = ""
        tuch2.Tag = ""
        tuch2.Image = Nothing
        tuch3.Text = ""
        tuch3.Tag = ""
        tuch3.Image = Nothing
        tuch4.Text = ""
        tuch4.Tag = ""
        tuch4.Image = Nothing
        tuch5.Text = ""
        tuch5.Tag = ""
        tuch5.Image = Nothing
        tuch6.Text = ""
        tuch6.Tag = ""
        tuch6.Image = Nothing
        tuch7.Text = ""
        tuch7.Tag = ""
        tuch7.Image = Nothing

        tuch1.Text = ""
        tuch1.Tag = ""
        tuch1.Image = Nothing
        tuch7.Text = ""
        tuch7.Tag = ""
        tuch7.Image = Nothing
        tuch8.Text = ""
        tuch8.Tag = ""
        tuch8.Image = Nothing
        tuch9.Text = ""
        tuch9.Tag = ""
        tuch9.Image = Nothing
        tuch10.Text = ""
        tuch10.Tag = ""
        tuch10.Image = Nothing
        tuch11.Text = ""
        tuch11.Tag = ""
        tuch11.Image = Nothing
        tuch12.Text = ""
        tuch12.Tag = ""
        tuch12.Image = Nothing
        tuch13.Text = ""
        tuch13.Tag = ""
        tuch13.Image = Nothing
        tuch14.Text = ""
        tuch14.Tag = ""
        tuch14.Image = Nothing
        tuch15.Text = ""
        tuch15.Tag = ""
        tuch15.Image = Nothing
        tuch16.Text = ""
        tuch16.Tag = ""
        tuch16.Image = Nothing
    End Sub

    ''' <summary>
    ''' Group selection. Exactly one group button keeps the highlight colour and the other six go
    ''' back to SystemColors.Control, so the highlight always marks the last group chosen.
    ''' </summary>
    Private Sub b_g1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_g1.Click
        b_g1.BackColor = Color.FromArgb(247, 210, 68)
        b_g2.BackColor = SystemColors.Control
        b_g3.BackColor = SystemColors.Control
        b_g4.BackColor = SystemColors.Control
        b_g5.BackColor = SystemColors.Control
        b_g6.BackColor = SystemColors.Control
        b_g7.BackColor = SystemColors.Control
        ' tag01 is assigned the group's Tag before clr and sub_group run, so the new group value
        ' is already in place when sub_group is called.
        tag01.Text = b_g1.Tag
        ' The buttons are cleared before sub_group, so buttons from the previous group do not
        ' survive unless they are set again.
        clr()
        sub_group()

    End Sub

    ''' <summary>
    ''' Same steps as b_g1_Click, with b_g2 highlighted and its Tag copied into tag01.
    ''' </summary>
    Private Sub b_g2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_g2.Click
        b_g1.BackColor = SystemColors.Control
        b_g2.BackColor = Color.FromArgb(247, 210, 68)
        b_g3.BackColor = SystemColors.Control
        b_g4.BackColor = SystemColors.Control
        b_g5.BackColor = SystemColors.Control
        b_g6.BackColor = SystemColors.Control
        b_g7.BackColor = SystemColors.Control
        tag01.Text = b_g2.Tag
        clr()
        sub_group()
    End Sub

    Private Sub b_g3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_g3.Click
        b_g1.BackColor = SystemColors.Control
        b_g2.BackColor = SystemColors.Control
        b_g3.BackColor = Color.FromArgb(247, 210, 68)
        b_g4.BackColor = SystemColors.Control
        b_g5.BackColor = SystemColors.Control
        b_g6.BackColor = SystemColors.Control
        b_g7.BackColor = SystemColors.Control
        tag01.Text = b_g3.Tag
        clr()
        sub_group()
    End Sub

    Private Sub b_g4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_g4.Click
        b_g1.BackColor = SystemColors.Control
        b_g2.BackColor = SystemColors.Control
        b_g3.BackColor = SystemColors.Control
        b_g4.BackColor = Color.FromArgb(247, 210, 68)
        b_g5.BackColor = SystemColors.Control
        b_g6.BackColor = SystemColors.Control
        b_g7.BackColor = SystemColors.Control
        tag01.Text = b_g4.Tag
        clr()
        sub_group()
    End Sub

    Private Sub b_g5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_g5.Click
        b_g1.BackColor = SystemColors.Control
        b_g2.BackColor = SystemColors.Control
        b_g3.BackColor = SystemColors.Control
        b_g4.BackColor = SystemColors.Control
        b_g5.BackColor = Color.FromArgb(247, 210, 68)
        b_g6.BackColor = SystemColors.Control
        b_g7.BackColor = SystemColors.Control
        tag01.Text = b_g5.Tag
        clr()
        sub_group()
    End Sub

    Private Sub b_g6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_g6.Click
        b_g1.BackColor = SystemColors.Control
        b_g2.BackColor = SystemColors.Control
        b_g3.BackColor = SystemColors.Control
        b_g4.BackColor = SystemColors.Control
        b_g5.BackColor = SystemColors.Control
        b_g6.BackColor = Color.FromArgb(247, 210, 68)
        b_g7.BackColor = SystemColors.Control
        tag01.Text = b_g6.Tag
        clr()
        sub_group()
    End Sub

    ''' <summary>
    ''' Same steps as b_g1_Click for the last group button, b_g7.
    ''' </summary>
    Private Sub b_g7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_g7.Click
        b_g1.BackColor = SystemColors.Control
        b_g2.BackColor = SystemColors.Control
        b_g3.BackColor = SystemColors.Control
        b_g4.BackColor = SystemColors.Control
        b_g5.BackColor = SystemColors.Control
        b_g6.BackColor = SystemColors.Control
        b_g7.BackColor = Color.FromArgb(247, 210, 68)
        tag01.Text = b_g7.Tag
        clr()
        sub_group()
    End Sub

    ''' <summary>
    ''' Quantity entry through the tch dialog. If the dialog closes with anything but OK, countt
    ''' keeps its old value.
    ''' </summary>
    Private Sub countt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles countt.Click
        If tch.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' An empty entry falls back to a quantity of 1. VB converts the Integer to the string
            ' "1". A typed value such as 3 is copied as "3" without numeric checks.
            If String.IsNullOrEmpty(tch.Tex.Text) Then
                countt.Text = 1
            Else
                countt.Text = tch.Tex.Text
            End If
            ' The dialog's box is emptied after OK, so the next time it opens it starts blank.
            tch.Tex.Text = ""
        End If

    End Sub


    ''' <summary>
    ''' Item button handler. Tag holds the item's barcode. A Tag of "0" or an empty Tag means no
    ''' barcode, and the handler only shows a message through msgbox_f0.
    ''' </summary>
    Private Sub tuch1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tuch1.Click
        ' VB's Or evaluates both sides. An empty Tag, including one left by clr, fails the "0"
        ' test but is caught by IsNullOrEmpty.
        If tuch1.Tag = "0" Or String.IsNullOrEmpty(tuch1.Tag) Then
            msgbox_f0("لم يتم تعريف رقم باركود لهذا الصنف")
        Else
            ' The barcode is placed in k_n_nom and focus is moved there before leave_code is
            ' called, so leave_code runs with the box already filled and focused.
            k_n_nom.Text = tuch1.Tag
            k_n_nom.Focus()
            leave_code()
        End If
    End Sub


    ''' <summary>
    ''' Same barcode check and hand-off as tuch1_Click, reading tuch2.Tag.
    ''' </summary>
    Private Sub tuch2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tuch2.Click
        If tuch2.Tag = "0" Or String.IsNullOrEmpty(tuch2.Tag) Then
            msgbox_f0("لم يتم تعريف رقم باركود لهذا الصنف")
        Else
            k_n_nom.Text = tuch2.Tag
            k_n_nom.Focus()
            leave_code()

        End If
    End Sub

    Private Sub tuch3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tuch3.Click
        If tuch3.Tag = "0" Or String.IsNullOrEmpty(tuch3.Tag) Then
            msgbox_f0("لم يتم تعريف رقم باركود لهذا الصنف")
        Else
            k_n_nom.Text = tuch3.Tag
            k_n_nom.Focus()
            leave_code()

        End If
    End Sub

    Private Sub tuch4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tuch4.Click
        If tuch4.Tag = "0" Or String.IsNullOrEmpty(tuch4.Tag) Then
            msgbox_f0("لم يتم تعريف رقم باركود لهذا الصنف")
        Else
            k_n_nom.Text = tuch4.Tag
            k_n_nom.Focus()
            leave_code()

        End If
    End Sub

    Private Sub tuch5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tuch5.Click
        If tuch5.Tag = "0" Or String.IsNullOrEmpty(tuch5.Tag) Then
            msgbox_f0("لم يتم تعريف رقم باركود لهذا الصنف")
        Else
            k_n_nom.Text = tuch5.Tag
            k_n_nom.Focus()
            leave_code()

        End If
    End Sub

    Private Sub tuch6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tuch6.Click
        If tuch6.Tag = "0" Or String.IsNullOrEmpty(tuch6.Tag) Then
            msgbox_f0("لم يتم تعريف رقم باركود لهذا الصنف")
        Else
            k_n_nom.Text = tuch6.Tag
            k_n_nom.Focus()
            leave_code()

        End If
    End Sub

    ''' <summary>
    ''' Same as tuch1_Click. clr empties tuch7 like the other buttons, so its Tag is empty until it
    ''' is filled again.
    ''' </summary>
    Private Sub tuch7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tuch7.Click
        If tuch7.Tag = "0" Or String.IsNullOrEmpty(tuch7.Tag) Then
            msgbox_f0("لم يتم تعريف رقم باركود لهذا الصنف")
        Else
            k_n_nom.Text = tuch7.Tag
            k_n_nom.Focus()
            leave_code()

        End If
    End Sub

    Private Sub tuch8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tuch8.Click
        If tuch8.Tag = "0" Or String.IsNullOrEmpty(tuch8.Tag) Then
            msgbox_f0("لم يتم تعريف رقم باركود لهذا الصنف")
        Else
            k_n_nom.Text = tuch8.Tag
            k_n_nom.Focus()
            leave_code()

        End If
    End Sub

    Private Sub tuch9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tuch9.Click
        If tuch9.Tag = "0" Or String.IsNullOrEmpty(tuch9.Tag) Then
            msgbox_f0("لم يتم تعريف رقم باركود لهذا الصنف")
        Else
            k_n_nom.Text = tuch9.Tag
            k_n_nom.Focus()
            leave_code()

        End If
    End Sub
    Private Sub tuch10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tuch10.Click
        If tuch10.Tag = "0" Or String.IsNullOrEmpty(tuch10.Tag) Then
            msgbox_f0("لم يتم تعريف رقم باركود لهذا الصنف")
        Else
            k_n_nom.Text = tuch10.Tag
            k_n_nom.Focus()
            leave_code()

        End If
    End Sub
    Private Sub tuch11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tuch11.Click
        If tuch11.Tag = "0" Or String.IsNullOrEmpty(tuch11.Tag) Then
            msgbox_f0("لم يتم تعريف رقم باركود لهذا الصنف")
        Else
            k_n_nom.Text = tuch11.Tag
            k_n_nom.Focus()
            leave_code()

        End If
    End Sub
    Private Sub tuch12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tuch12.Click
        If tuch12.Tag = "0" Or String.IsNullOrEmpty(tuch12.Tag) Then
            msgbox_f0("لم يتم تعريف رقم باركود لهذا الصنف")
        Else
            k_n_nom.Text = tuch12.Tag
            k_n_nom.Focus()
            leave_code()

        End If
    End Sub
    Private Sub tuch13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tuch13.Click
        If tuch13.Tag = "0" Or String.IsNullOrEmpty(tuch13.Tag) Then
            msgbox_f0("لم يتم تعريف رقم باركود لهذا الصنف")
        Else
            k_n_nom.Text = tuch13.Tag
            k_n_nom.Focus()
            leave_code()

        End If
    End Sub
    Private Sub tuch14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tuch14.Click
        If tuch14.Tag = "0" Or String.IsNullOrEmpty(tuch14.Tag) Then
            msgbox_f0("لم يتم تعريف رقم باركود لهذا الصنف")
        Else
            k_n_nom.Text = tuch14.Tag
            k_n_nom.Focus()
            leave_code()

        End If
    End Sub
    Private Sub tuch15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tuch15.Click
        If tuch15.Tag = "0" Or String.IsNullOrEmpty(tuch15.Tag) Then
            msgbox_f0("لم يتم تعريف رقم باركود لهذا الصنف")
        Else
            k_n_nom.Text = tuch15.Tag
            k_n_nom.Focus()
            leave_code()
        End If
    End Sub

    ''' <summary>
    ''' Last item button. It follows the tuch1_Click pattern with tuch16.Tag.
    ''' </summary>
    Private Sub tuch16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tuch16.Click
        If tuch16.Tag = "0" Or String.IsNullOrEmpty(tuch16.Tag) Then
            msgbox_f0("لم يتم تعريف رقم باركود لهذا الصنف")
        Else
            k_n_nom.Text = tuch16.Tag
            k_n_nom.Focus()
            leave_code()

        End If
    End Sub

    ''' <summary>
    ''' Ends the current sale and prepares a new one. The order matters here. sav runs first, while
    ''' the entry fields and grid still hold the sale.
    ''' </summary>
    Private Sub Button6_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        sav()
        ' The date is reset to today and the time to the current moment, so the new sale is not
        ' stamped with the previous sale's values.
        s_date.EditValue = Date.Today
        s_time.EditValue = DateTime.Now
        ' hala is set to "new" and hala2 gets its Arabic label, marking the screen as a new
        ' record.
        hala.Text = "new"
        hala2.Text = "جديد"

        ' maxid_sales is called before the fields are cleared with cleartxt2.
        maxid_sales()
        cleartxt2()
        ' The unit count restarts at 0 for the empty grid.
        unit_count.Text = 0
        ' The grid is unbound before Rows.Clear. A bound DataGridView throws
        ' InvalidOperationException when its rows are cleared directly.
        dg.DataSource = Nothing
        dg.DataMember = Nothing
        dg.Rows.Clear()
        ' unlok_b runs last, after the screen has been reset for the new sale.
        unlok_b()

    End Sub

End Class
