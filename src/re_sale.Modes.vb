' Runs the re_sale form's lifecycle and editing modes: on load it fills the lookup combo boxes,
' applies the default store, box and price list, and shows or hides grid columns and tax fields
' from global flags. lok_b and unlok_b switch the form between a locked view and an editable
' state. cleartxt resets only the item-entry line, while cleartxt2 also resets the header and
' every total. Both end by focusing k_n_nom so the next item code can be typed at once.
Imports System.Data.OleDb
Imports System.Data.SqlClient

Partial Public Class re_sale
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Treats ChkB1 as a DevExpress SimpleButton so its image can reflect the checked state: image
    ''' 0 when checked, image 1 when not. It also fires when re_sale_Load sets Checked from v_chk8,
    ''' if that changes the value.
    ''' </summary>
    Private Sub CheckButton1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkB1.CheckedChanged
        If Me.ChkB1.Checked = True Then
            CType(Me.ChkB1, DevExpress.XtraEditors.SimpleButton).ImageIndex = 0
        Else
            CType(Me.ChkB1, DevExpress.XtraEditors.SimpleButton).ImageIndex = 1
        End If
    End Sub
    ''' <summary>
    ''' Locks editing by disabling the input controls and the grid, and leaves only Button5 and
    ''' Button6 enabled. unlok_b sets every one of these controls to the opposite value, so a
    ''' control added to one routine needs its mirror in the other.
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
        Button3.Enabled = False
        Button6.Enabled = True
        Button5.Enabled = True
        Button8.Enabled = False
    End Sub
    ''' <summary>
    ''' Reverses lok_b exactly: enables the inputs and the grid and disables Button5 and Button6.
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
        Button3.Enabled = True
        Button6.Enabled = False
        Button5.Enabled = False
        Button8.Enabled = True
    End Sub
    ''' <summary>
    ''' Resets just the fields of the item being entered, with quantity 1 and price and discounts 0,
    ''' and leaves the header and totals as they are.
    ''' </summary>
    Sub cleartxt()
        Me.k_n_nom.Text = ""
        Me.k_n_nom0.Text = ""
        Me.countt.Text = "1"
        Me.sale_p.Text = "0"
        Me.k_name0.Text = ""
        Me.k_khasm0.Text = "0"
        Me.k_khasm0_c.Text = "0"
        Me.k_unit_name0.Text = ""
        Me.k_n_nom.Focus()
    End Sub
    ''' <summary>
    ''' Starts a new document: clears the item line as cleartxt does, sets date and time to now, and
    ''' sets the payment method to its default text.
    ''' </summary>
    Sub cleartxt2()
        Me.k_n_nom.Text = ""
        Me.k_n_nom0.Text = ""
        Me.countt.Text = "1"
        Me.sale_p.Text = "0"
        Me.k_name0.Text = ""
        Me.k_khasm0.Text = "0"
        Me.k_khasm0_c.Text = "0"
        Me.k_unit_name0.Text = ""
        Me.s_date.EditValue = Date.Today
        Me.s_time.EditValue = Date.Now
        Me.fs_ref.Text = ""
        Me.ac_code0.Text = ""
        Me.ac_name0.Text = ""
        Me.fs_pmethod.Text = "نقدي"
        ' Numeric literals here are turned into text by implicit conversion, so each total shows
        ' "0".
        Me.fs_total.Text = 0
        Me.fs_khasm_p.Text = 0
        Me.fs_khasm_c.Text = 0
        Me.fs_safi.Text = 0
        Me.fs_safi_a.Text = 0
        Me.f_tax.Text = 0
        Me.fs_madfo.Text = 0
        Me.fs_baki.Text = 0
        Me.fs_tak.Text = 0
        Me.fs_reph.Text = 0
        Me.cash.Text = 0
        Me.net.Text = 0
        Me.resale.Text = 0
        Me.pcash.Text = 0
        Me.back.Text = 0
        Me.mandop.Text = ""
        Me.TotalAmount.Text = 0.0
        Me.f_hala.Text = ""
        Me.k_n_nom.Focus()
    End Sub
    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click
        ' The form is closed and disposed before kind_in is closed. The error guard placed after
        ' Dispose keeps a failure in kind_in.Close from stopping the handler.
        Me.Close()
        Me.Dispose()
        On Error Resume Next
        kind_in.Close()
    End Sub

    Private Sub re_sale_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Split1.Panel2Collapsed = True
        ' The combo boxes are filled before their default values are set below, so each default
        ' can match an entry in its list.
        ComboBoxData(stor_name, "stors", "stor_name", "stor_name like'%%'", "stor_name")
        ComboBoxData_non(box_name, "acounts", "ac_name", "ac_kind='صندوق'", "ac_name")
        ComboBoxData_non(mandop, "acounts", "ac_name", "ac_kind like'%مندوب مبيعات%'", "ac_name")
        ComboBoxData_non3(f_hala, "re_sale", "f_hala", "f_hala")
        sale_price.Items.Add(DLookup2("lbl_sale1", "prop"))
        sale_price.Items.Add(DLookup2("lbl_sale2", "prop"))
        sale_price.Items.Add(DLookup2("lbl_sale3", "prop"))
        ' This text is replaced a few lines later by My.Settings.default_sale, so the saved
        ' setting is what the form ends up showing.
        sale_price.Text = DLookup2("lbl_sale1", "prop")
        stor_name.Text = My.Settings.default_stor
        box_name.Text = def_box
        sale_price.Text = My.Settings.default_sale
        Me.k_n_nom.Focus()
        ' From here to the end of the handler, any failure is skipped and the next statement runs.
        ' This covers a logo path that cannot be loaded and a missing grid column.
        On Error Resume Next
        Me.Pic1.Image = Image.FromFile(DLookup2("logo", "prop"))
        ' Each flag is compared as text. A value that is neither "True" nor "False" leaves the
        ' column's designed visibility unchanged.
        If u_v_f1 = "True" Then
            Me.dg.Columns("sf_k_unit_name").Visible = True
        ElseIf u_v_f1 = "False" Then
            Me.dg.Columns("sf_k_unit_name").Visible = False
        End If
        If u_v_f2 = "True" Then
            Me.dg.Columns("model").Visible = True
        ElseIf u_v_f2 = "False" Then
            Me.dg.Columns("model").Visible = False
        End If
        Me.dg.Columns("sf_raseed").Visible = False
        If u_v_f4 = "True" Then
            Me.dg.Columns("sf_khasm_p").Visible = True
        ElseIf u_v_f4 = "False" Then
            Me.dg.Columns("sf_khasm_p").Visible = False
        End If
        If u_v_f5 = "True" Then
            Me.dg.Columns("sf_khasm_c").Visible = True
        ElseIf u_v_f5 = "False" Then
            Me.dg.Columns("sf_khasm_c").Visible = False
        End If
        If u_v_f6 = "True" Then
            Me.dg.Columns("serials").Visible = True
        ElseIf u_v_f6 = "False" Then
            Me.dg.Columns("serials").Visible = False
        End If
        If u_v_f7 = "True" Then
            Me.dg.Columns("shohna").Visible = True
        ElseIf u_v_f7 = "False" Then
            Me.dg.Columns("shohna").Visible = False
        End If
        If u_reph_view = "True" Then
            Me.dg.Columns("sf_reph").Visible = True
        ElseIf u_reph_view = "False" Then
            Me.dg.Columns("sf_reph").Visible = False
        End If
        If u_cost_view = "True" Then
            Me.dg.Columns("sf_cost").Visible = True
        ElseIf u_cost_view = "False" Then
            Me.dg.Columns("sf_cost").Visible = False
        End If
        If u_v_f_hala = "True" Then
            Me.f_hala.Visible = True
            Me.Label17.Visible = True
        ElseIf u_v_f_hala = "False" Then
            Me.f_hala.Visible = False
            Me.Label17.Visible = False
        End If

        If v_chk8 = "True" Then
            Me.ChkB1.Checked = True
        Else
            Me.ChkB1.Checked = False
        End If
        If u_v_f_hala = "True" Then
            Me.f_hala.Visible = True
            Me.Label17.Visible = True
        ElseIf u_v_f_hala = "False" Then
            Me.f_hala.Visible = False
            Me.Label17.Visible = False
        End If
        '_______________ضريبة______________
        If tax_ok0 = True Then
            Me.dg.Columns("sf_tax").Visible = tax_view_a0
            Me.f_tax.Visible = tax_view0
            Me.lf_tax.Visible = tax_view0
            Me.ac_tax.Visible = True

        Else
            Me.dg.Columns("sf_tax").Visible = False
            Me.f_tax.Visible = False
            Me.lf_tax.Visible = False
            Me.ac_tax.Visible = False

        End If
    End Sub

End Class
