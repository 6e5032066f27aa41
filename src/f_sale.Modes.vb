' Manages the f_sale form's enabled, cleared and visible control states. lok_b and unlok_b are
' exact mirrors over the same controls, with Button6 and Button5 always set opposite to the rest,
' so calling one undoes the other. cleartxt and cleartxt2 both reset entry fields and both end by
' focusing k_n_nom, while cleartxt2 resets a wider set including date, time and total fields. The
' Load handler fills the combo lists, applies saved defaults, and then shows or hides columns and
' controls according to flag variables compared as strings.
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.Utils
Imports System.Data.OleDb

Partial Public Class f_sale
    Inherits System.Windows.Forms.Form

#Region ""

    ''' <summary>
    ''' Swaps the button's image to show its state: ImageIndex 0 when checked and 1 when unchecked.
    ''' </summary>
    Private Sub CheckButton1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkB1.CheckedChanged

        If ChkB1.Checked = True Then
            ChkB1.ImageIndex = 0
        Else
            ChkB1.ImageIndex = 1

        End If
    End Sub

    ''' <summary>
    ''' Disables every editing control and enables only Button6 and Button5, leaving the form in a
    ''' read-only state until unlok_b is called.
    ''' </summary>
    Public Sub lok_b()
        Button2.Enabled = False
        fs_pmethod.Enabled = False
        fs_memo.Enabled = False
        f_hala.Enabled = False
        fs_ref.Enabled = False
        Button1.Enabled = False
        dg.Enabled = False
        stor_name.Enabled = False
        box_name.Enabled = False
        Button12.Enabled = False
        Button14.Enabled = False
        Button15.Enabled = False
        ChkB1.Enabled = False
        k_n_nom.Enabled = False
        Button3.Enabled = False
        Button6.Enabled = True
        Button5.Enabled = True
        Button8.Enabled = False


    End Sub
    ''' <summary>
    ''' Inverse of lok_b: each control here takes the opposite Enabled value it gets there.
    ''' </summary>
    Public Sub unlok_b()
        Button2.Enabled = True
        fs_pmethod.Enabled = True
        fs_memo.Enabled = True
        f_hala.Enabled = True
        fs_ref.Enabled = True
        Button1.Enabled = True
        dg.Enabled = True
        stor_name.Enabled = True
        box_name.Enabled = True
        Button12.Enabled = True
        Button14.Enabled = True
        Button15.Enabled = True
        ChkB1.Enabled = True
        k_n_nom.Enabled = True
        Button3.Enabled = True
        Button6.Enabled = False
        Button5.Enabled = False
        Button8.Enabled = True
    End Sub
    Public Sub cleartxt()
        k_n_nom.Text = ""
        k_n_nom0.Text = ""
        kham01.Text = ""
        ' The integer 0 is converted to False for Checked.
        kham02.Checked = 0
        ' countt starts at "1" rather than zero, unlike the other numeric fields.
        countt.Text = "1"
        sale_p.Text = "0"
        k_name0.Text = ""
        k_khasm0.Text = "0"
        k_khasm0_c.Text = "0"
        k_unit_name0.Text = ""
        ' Focus returns to k_n_nom so the next entry can be typed straight away.
        k_n_nom.Focus()
    End Sub
    Public Sub cleartxt2()
        k_n_nom.Text = ""
        k_n_nom0.Text = ""
        countt.Text = "1"
        sale_p.Text = "0"
        k_name0.Text = ""
        k_khasm0.Text = "0"
        k_khasm0_c.Text = "0"
        k_unit_name0.Text = ""
        ' Date.Today carries no time part, while s_time gets Date.Now with the current time.
        s_date.EditValue = Date.Today
        s_time.EditValue = Date.Now
        fs_ref.Text = ""
        ac_code0.Text = ""
        ac_name0.Text = ""
        fs_pmethod.EditValue = "نقدي"
        ' Numeric values assigned to Text are converted to strings, so each of these fields shows
        ' "0".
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
        ' The Double 0.0 converts to the string "0", not "0.0".
        TotalAmount.Text = 0.0
        f_hala.Text = ""
        k_n_nom.Focus()
    End Sub

    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click

        ' The form is closed and disposed first; the error trap below covers only the kind_in
        ' call.
        Me.Close()
        Me.Dispose()
        ' From here on, any error is skipped, so a failure in kind_in.Close does not stop the
        ' handler.
        On Error Resume Next

        kind_in.Close()


    End Sub

    Private Sub f_sale_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        mizan_vr = False
        Split1.Panel2Collapsed = True
        ' The combo lists are filled before stor_name, box_name and sale_price receive their
        ' defaults further down.
        ComboBoxData(stor_name, "stors", "stor_name", "stor_name like'%%'", "stor_name")
        ComboBoxData_non(box_name, "acounts", "ac_name", "ac_kind='صندوق'", "ac_name")

        ComboBoxData_non(mandop, "acounts", "ac_name", "ac_kind like'%مندوب مبيعات%'", "ac_name")
        ComboBoxData_non3(f_hala, "f_sale", "f_hala", "f_hala")



        sale_price.Items.Add(DLookup2("lbl_sale1", "prop"))
        sale_price.Items.Add(DLookup2("lbl_sale2", "prop"))
        sale_price.Items.Add(DLookup2("lbl_sale3", "prop"))

        ' This value is overwritten by My.Settings.default_sale a few lines below, so the saved
        ' setting is what remains shown.
        sale_price.Text = DLookup2("lbl_sale1", "prop")


        stor_name.Text = My.Settings.default_stor
        box_name.Text = def_box
        sale_price.Text = My.Settings.default_sale
        k_n_nom.Focus()

        ' From this point, any failing step, such as a missing logo file or a column name that
        ' does not exist, is skipped and the remaining settings are still applied.
        On Error Resume Next

        Pic1.Image = Image.FromFile(DLookup2("logo", "prop"))
        '--------------------------------------------------------------------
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

        ' sf_raseed is hidden unconditionally, with no flag controlling it.
        dg.Columns("sf_raseed").Visible = False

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
        '----------------------------------------------------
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
        '------------------------------------------------------
        If u_v_f_hala = "True" Then
            f_hala.Visible = True
            Label17.Visible = True
        ElseIf u_v_f_hala = "False" Then
            f_hala.Visible = False
            Label17.Visible = False
        End If
        ' Unlike the flags above, any value other than "True" unchecks ChkB1, and that change also
        ' runs the image swap in the CheckedChanged handler.
        If v_chk8 = "True" Then

            ChkB1.Checked = True
        Else
            ChkB1.Checked = False
        End If


        '--------------------------------------------------------------------------
        If u_v_f_hala = "True" Then
            f_hala.Visible = True
            Label17.Visible = True
        ElseIf u_v_f_hala = "False" Then
            f_hala.Visible = False
            Label17.Visible = False
        End If

        ' With tax enabled, the sf_tax column follows tax_view_a0, while f_tax and its label
        ' follow tax_view0; with tax disabled, all three are hidden regardless of those values.
        If tax_ok0 = True Then
            dg.Columns("sf_tax").Visible = tax_view_a0
            f_tax.Visible = tax_view0
            lf_tax.Visible = tax_view0
        Else
            dg.Columns("sf_tax").Visible = False
            f_tax.Visible = False
            lf_tax.Visible = False
        End If
        '----------------------------------
        If view_user2 = "True" Then
            Button7.Visible = True
        ElseIf view_user2 = "False" Then

            Button7.Visible = False
        End If

        ' am1 and am2 are always shown or hidden together from the same flag.
        If u_am_raseed = "True" Then
            am1.Visible = True
            am2.Visible = True
        ElseIf u_am_raseed = "False" Then

            am1.Visible = False
            am2.Visible = False
        End If


        If u_v_image = "True" Then
            Picx2.Visible = True
        ElseIf u_v_image = "False" Then

            Picx2.Visible = False
        End If


        '---------------------------------------
    End Sub

#End Region



End Class
