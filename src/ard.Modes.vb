' Fills the form's combo boxes from database tables on load, sets the default store, cash box and
' sale price, and shows or hides grid columns and fields according to string flags. lok_b and
' unlok_b switch between a locked state and an editing state by setting Enabled on the same
' controls in opposite directions, so a control added to one belongs in the other as well.
' cleartxt resets only the item-entry fields for the next line. cleartxt2 also resets the header,
' totals, payment fields, date and time, and both return focus to k_n_nom. Button10 closes and
' disposes the form, then closes kind_in.
Partial Public Class ard
    Inherits System.Windows.Forms.Form

    Private Sub CheckButton1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkB1.CheckedChanged
        ' Image 0 marks the checked state and image 1 the unchecked state. This handler runs only
        ' when Checked actually changes, so the startup image follows the designer's setting
        ' unless ard_Load changes Checked.
        If ChkB1.Checked Then
            ChkB1.ImageIndex = 0
        Else
            ChkB1.ImageIndex = 1
        End If
    End Sub

    ''' <summary>
    ''' Puts the form in read-only mode: the entry controls and the grid are disabled, and only
    ''' Button6 and Button5 stay usable. unlok_b enables Button8 again.
    ''' </summary>
    Sub lok_b()
        Button2.Enabled = False
        fs_pmethod.Enabled = False
        fs_memo.Enabled = False
        f_hala.Enabled = False
        hagz.Enabled = False
        fs_ref.Enabled = False
        Button1.Enabled = False
        dg.Enabled = False
        stor_name.Enabled = False
        box_name.Enabled = False
        Button12.Enabled = False
        Button14.Enabled = False
        Button15.Enabled = False
        Button3.Enabled = False

        Button6.Enabled = True
        Button5.Enabled = True
        Button8.Enabled = False

    End Sub

    ''' <summary>
    ''' Reverses lok_b for the entry controls and Button8, and disables Button6 and Button5.
    ''' </summary>
    Sub unlok_b()
        Button2.Enabled = True
        fs_pmethod.Enabled = True
        fs_memo.Enabled = True
        f_hala.Enabled = True
        hagz.Enabled = True
        fs_ref.Enabled = True
        Button1.Enabled = True
        dg.Enabled = True
        stor_name.Enabled = True
        box_name.Enabled = True
        Button12.Enabled = True
        Button14.Enabled = True
        Button15.Enabled = True
        Button8.Enabled = True
        Button3.Enabled = True

        Button6.Enabled = False
        Button5.Enabled = False

    End Sub

    ''' <summary>
    ''' Totals and header fields are left alone. The quantity restarts at 1 and the price and
    ''' discounts at 0, so the next item line starts from a quantity of one.
    ''' </summary>
    Sub cleartxt()
        k_n_nom.Text = ""
        k_n_nom0.Text = ""
        countt.Text = "1"
        sale_p.Text = "0"
        k_name0.Text = ""
        k_khasm0.Text = "0"
        k_khasm0_c.Text = "0"
        k_unit_name0.Text = ""
        k_n_nom.Focus()
    End Sub

    Sub cleartxt2()
        k_n_nom.Text = ""
        k_n_nom0.Text = ""
        countt.Text = "1"
        sale_p.Text = "0"
        k_name0.Text = ""
        k_khasm0.Text = "0"
        k_khasm0_c.Text = "0"
        k_unit_name0.Text = ""
        ' s_date gets today's date with no time part, while s_time gets the current moment.
        s_date.EditValue = Date.Today
        s_time.EditValue = Now
        fs_ref.Text = ""
        ac_code0.Text = ""
        ac_name0.Text = ""
        ' The payment method goes back to a fixed default text instead of being cleared.
        fs_pmethod.Text = "نقدي"
        ' These Integer zeros, and the 0.0 given to TotalAmount, become the text "0" through
        ' implicit conversion.
        fs_total.Text = 0
        fs_khasm_p.Text = 0
        fs_khasm_c.Text = 0
        fs_safi.Text = 0
        fs_safi_a.Text = 0
        f_tax.Text = 0
        fs_madfo.Text = 0
        fs_baki.Text = 0
        fs_tak.Text = 0
        fs_reph.Text = 0
        cash.Text = 0
        net.Text = 0
        resale.Text = 0
        pcash.Text = 0
        back.Text = 0
        mandop.Text = ""
        TotalAmount.Text = 0.0
        f_hala.Text = ""
        hagz.Checked = False
        k_n_nom.Focus()
    End Sub

    Private Sub Button10_Click(sender As Object, e As EventArgs) Handles Button10.Click
        Me.Close()
        Me.Dispose()
        ' This comes after Close and Dispose, so only an error from kind_in.Close is ignored, for
        ' example when kind_in is already closed.
        On Error Resume Next
        kind_in.Close()

    End Sub

    Private Sub ard_Load(sender As Object, e As EventArgs) Handles MyBase.Load


        ' The form starts with only the first panel of Split1 visible.
        Split1.Panel2Collapsed = True

        ' The pattern '%%' matches every non-null stor_name, so every store is listed.
        ComboBoxData(stor_name, "stors", "stor_name", "stor_name like'%%'", "stor_name")
        ' box_name needs ac_kind to equal the given word exactly. mandop uses like with wildcards,
        ' so it matches any ac_kind that contains the phrase.
        ComboBoxData_non(box_name, "acounts", "ac_name", "ac_kind='" & "صندوق" & "'", "ac_name")
        ComboBoxData_non(mandop, "acounts", "ac_name", "ac_kind like'%مندوب مبيعات%'", "ac_name")
        ComboBoxData_non3(f_hala, "ard", "f_hala", "f_hala")

        sale_price.Items.Add(DLookup2("lbl_sale1", "prop"))
        sale_price.Items.Add(DLookup2("lbl_sale2", "prop"))
        sale_price.Items.Add(DLookup2("lbl_sale3", "prop"))
        sale_price.Text = DLookup2("lbl_sale1", "prop")

        stor_name.Text = My.Settings.default_stor

        box_name.Text = def_box

        ' This overrides the first-label default that was set from prop a few lines above.
        sale_price.Text = My.Settings.default_sale
        k_n_nom.Focus()
        ' Every later error in this handler is skipped, so a missing logo file or an unknown grid
        ' column name still lets the remaining steps run.
        On Error Resume Next
        Pic1.Image = Image.FromFile(DLookup2("logo", "prop"))

        ' Each flag is compared with the exact strings "True" and "False". Any other value, such
        ' as "true" or an empty string, leaves the column's designer visibility unchanged.
        If u_v_f1 = "True" Then
            dg.Columns("sf_k_unit_name").Visible = True
        ElseIf u_v_f1 = "False" Then
            dg.Columns("sf_k_unit_name").Visible = False
        End If

        If u_v_f2 = "True" Then
            dg.Columns("model").Visible = True
        ElseIf u_v_f2 = "False" Then
            dg.Columns("model").Visible = False
        End If

        If u_v_f3 = "True" Then
            dg.Columns("sf_raseed").Visible = True
        ElseIf u_v_f3 = "False" Then
            dg.Columns("sf_raseed").Visible = False
        End If

        If u_v_f4 = "True" Then
            dg.Columns("sf_khasm_p").Visible = True
        ElseIf u_v_f4 = "False" Then
            dg.Columns("sf_khasm_p").Visible = False
        End If

        If u_v_f5 = "True" Then
            dg.Columns("sf_khasm_c").Visible = True
        ElseIf u_v_f5 = "False" Then
            dg.Columns("sf_khasm_c").Visible = False
        End If

        If u_v_f6 = "True" Then
            dg.Columns("serials").Visible = True
        ElseIf u_v_f6 = "False" Then
            dg.Columns("serials").Visible = False
        End If

        If u_v_f7 = "True" Then
            dg.Columns("shohna").Visible = True
        ElseIf u_v_f7 = "False" Then
            dg.Columns("shohna").Visible = False
        End If
        If u_reph_view = "True" Then
            dg.Columns("sf_reph").Visible = True
        ElseIf u_reph_view = "False" Then
            dg.Columns("sf_reph").Visible = False
        End If
        If u_cost_view = "True" Then
            dg.Columns("sf_cost").Visible = True
        ElseIf u_cost_view = "False" Then
            dg.Columns("sf_cost").Visible = False
        End If
        If u_v_f_hala = "True" Then
            f_hala.Visible = True
            Label17.Visible = True
        ElseIf u_v_f_hala = "False" Then
            f_hala.Visible = False
            Label17.Visible = False
        End If


        ' Unlike the flags above, any value other than "True" unchecks ChkB1.
        If v_chk8 = "True" Then
            ChkB1.Checked = True
        Else
            ChkB1.Checked = False
        End If

        If u_v_f_hala = "True" Then
            f_hala.Visible = True
            Label17.Visible = True
        ElseIf u_v_f_hala = "False" Then
            f_hala.Visible = False
            Label17.Visible = False
        End If

        ' With tax enabled, the grid column and the total field follow separate flags while ac_tax
        ' is always shown. With tax disabled, all four are hidden.
        If tax_ok0 Then
            dg.Columns("sf_tax").Visible = tax_view_a0
            f_tax.Visible = tax_view0
            lf_tax.Visible = tax_view0

            ac_tax.Visible = True
        Else
            dg.Columns("sf_tax").Visible = False
            f_tax.Visible = False
            lf_tax.Visible = False
            ac_tax.Visible = False
        End If
    End Sub

End Class
