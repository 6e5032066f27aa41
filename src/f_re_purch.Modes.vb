' Runs a form's screen state: loading, locking and unlocking input, and clearing entries. Load
' fills the store, box, mandop and f_hala combos from database tables and applies default
' selections. It then shows or hides grid columns and fields according to string flags in
' GlobalVariables. lok_b and unlok_b switch between two mutually exclusive sets of enabled
' controls. cleartxt resets only the item-entry fields, while cleartxt2 also resets the header and
' totals.
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors.Controls
Imports System.Data.OleDb
Imports DevExpress.XtraPrinting

Partial Public Class f_re_purch
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' ChkB1's image follows its checked state, index 0 when checked and 1 when not. Load sets
    ''' Checked from GlobalVariables.v_chk8, which runs this handler whenever that changes the
    ''' value.
    ''' </summary>
    Private Sub CheckButton1_CheckedChanged(ByVal sender As System.Object, _
          ByVal e As EventArgs) Handles ChkB1.CheckedChanged
        If ChkB1.Checked Then
            ChkB1.ImageIndex = 0
        Else
            ChkB1.ImageIndex = 1
        End If


    End Sub
    ''' <summary>
    ''' Locks the screen for viewing. Entry fields, the grid and the action buttons are disabled,
    ''' and only Button6 and Button5 stay enabled. unlok_b reverses each of these.
    ''' </summary>
    Sub lok_b()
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
        Button11.Enabled = False
        Button3.Enabled = False
        Button6.Enabled = True
        Button5.Enabled = True
        Button8.Enabled = False
    End Sub

    ''' <summary>
    ''' Button6 and Button5 are the only controls this disables, so at any time either they or the
    ''' editing controls are usable, never both.
    ''' </summary>
    Sub unlok_b()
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
        Button8.Enabled = True
        Button11.Enabled = True
        Button3.Enabled = True
        Button6.Enabled = False
        Button5.Enabled = False
    End Sub

    ''' <summary>
    ''' countt is reset to 1 and the price and discount fields to "0", so the next item starts from
    ''' those values. Focus then returns to k_n_nom for the next entry.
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
    ''' <summary>
    ''' Repeats cleartxt's resets, then resets the header and totals: the date to today, the time to
    ''' now, and the payment method to its fixed default string. The Integer 0 assigned to each
    ''' total's Text becomes "0" through implicit conversion.
    ''' </summary>
    Sub cleartxt2()
        k_n_nom.Text = ""
        k_n_nom0.Text = ""
        countt.Text = "1"
        sale_p.Text = "0"
        k_name0.Text = ""
        k_khasm0.Text = "0"
        k_khasm0_c.Text = "0"
        k_unit_name0.Text = ""

        s_date.EditValue = Date.Today
        s_time.EditValue = Date.Now
        fs_ref.Text = ""
        ac_code0.Text = ""
        ac_name0.Text = ""
        fs_pmethod.Text = "نقدي"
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
        TotalAmount.Text = 0
        f_hala.Text = ""
        k_n_nom.Focus()


    End Sub

    ''' <summary>
    ''' Close runs before Dispose. The On Error Resume Next that follows makes any exception from
    ''' kind_in.Close be skipped.
    ''' </summary>
    Private Sub Button10_Click(sender As System.Object, e As System.EventArgs) Handles Button10.Click
        Me.Close()
        Me.Dispose()
        On Error Resume Next
        kind_in.Close()
    End Sub

    Private Sub f_re_purch_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' The form opens with the second split panel hidden.
        Split1.Panel2Collapsed = True

        ' The filter stor_name like'%%' matches every non-null store name, so all stores are
        ' listed.
        ComboBoxData(stor_name, "stors", "stor_name", "stor_name like'%%'", "stor_name")
        ComboBoxData_non(box_name, "acounts", "ac_name", "ac_kind='صندوق'", "ac_name")
        ComboBoxData_non(mandop, "acounts", "ac_name", "ac_kind like'%مندوب مبيعات%'", "ac_name")
        ComboBoxData_non3(f_hala, "f_re_purch", "f_hala", "f_hala")

        ' The defaults are assigned after the combos are filled, so they can match the loaded
        ' items.
        stor_name.Text = My.Settings.default_stor
        box_name.Text = GlobalVariables.def_box
        
        k_n_nom.Focus()



        ' From here to the end of Load, any failing statement is skipped and execution continues,
        ' for example a missing logo file or a column name not in dg.
        On Error Resume Next
        Pic1.Image = Image.FromFile(DLookup2("logo", "prop"))

        ' Each flag is compared with the exact strings "True" and "False". Any other value leaves
        ' that column's visibility unchanged.
        If GlobalVariables.u_v_f1 = "True" Then dg.Columns("sf_k_unit_name").Visible = True
        If GlobalVariables.u_v_f1 = "False" Then dg.Columns("sf_k_unit_name").Visible = False
        If GlobalVariables.u_v_f2 = "True" Then dg.Columns("model").Visible = True
        If GlobalVariables.u_v_f2 = "False" Then dg.Columns("model").Visible = False

        ' sf_raseed is hidden regardless of any flag.
        dg.Columns("sf_raseed").Visible = False


        If GlobalVariables.u_v_f4 = "True" Then dg.Columns("sf_khasm_p").Visible = True
        If GlobalVariables.u_v_f4 = "False" Then dg.Columns("sf_khasm_p").Visible = False
        If GlobalVariables.u_v_f5 = "True" Then dg.Columns("sf_khasm_c").Visible = True
        If GlobalVariables.u_v_f5 = "False" Then dg.Columns("sf_khasm_c").Visible = False

        If GlobalVariables.u_v_f6 = "True" Then dg.Columns("serials").Visible = True
        If GlobalVariables.u_v_f6 = "False" Then dg.Columns("serials").Visible = False

        If GlobalVariables.u_v_f7 = "True" Then dg.Columns("shohna").Visible = True
        If GlobalVariables.u_v_f7 = "False" Then dg.Columns("shohna").Visible = False

        If GlobalVariables.u_reph_view = "True" Then dg.Columns("sf_reph").Visible = True
        If GlobalVariables.u_reph_view = "False" Then dg.Columns("sf_reph").Visible = False

        If GlobalVariables.u_cost_view = "True" Then dg.Columns("sf_cost").Visible = True
        If GlobalVariables.u_cost_view = "False" Then dg.Columns("sf_cost").Visible = False

        If GlobalVariables.u_v_f_hala = "True" Then f_hala.Visible = True : Label17.Visible = True
        If GlobalVariables.u_v_f_hala = "False" Then f_hala.Visible = False : Label17.Visible = False

        If GlobalVariables.v_chk8 = "True" Then ChkB1.Checked = True Else ChkB1.Checked = False

        If GlobalVariables.u_v_f_hala = "True" Then f_hala.Visible = True : Label17.Visible = True
        If GlobalVariables.u_v_f_hala = "False" Then f_hala.Visible = False : Label17.Visible = False


        ' When tax_ok0 is False, the tax column, f_tax, lf_tax and ac_tax are all hidden whatever
        ' the view flags say. When it is True, ac_tax is always shown, the column follows
        ' tax_view_a0, and the field and its label follow tax_view0.
        If GlobalVariables.tax_ok0 = True Then
            dg.Columns("sf_tax").Visible = GlobalVariables.tax_view_a0
            f_tax.Visible = GlobalVariables.tax_view0
            lf_tax.Visible = GlobalVariables.tax_view0
            ac_tax.Visible = True
        Else
            dg.Columns("sf_tax").Visible = False
            f_tax.Visible = False
            lf_tax.Visible = False
            ac_tax.Visible = False
        End If

    End Sub

End Class
