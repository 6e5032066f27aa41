Partial Public Class stor_trans
    Inherits System.Windows.Forms.Form

    Private Sub stor_trans_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Split1.Panel2Collapsed = True
        ComboBoxData(stor_name, "stors", "stor_name", "stor_name like'%%'", "stor_name")
        ComboBoxData(to_stor, "stors", "stor_name", "stor_name like'%%'", "stor_name")
        stor_name.Text = My.Settings.default_stor
        k_n_nom.Focus()
        ' As in tas: a missing logo or column is skipped and the rest still runs.
        On Error Resume Next
        Pic1.Image = Image.FromFile(DLookup2("logo", "prop"))
        dg.Columns("sf_k_unit_name").Visible = u_v_f1
        dg.Columns("model").Visible = u_v_f2
        dg.Columns("serials").Visible = u_v_f6
        dg.Columns("shohna").Visible = u_v_f7
        ChkB1.Checked = v_chk8
    End Sub

    Private Sub ChkB1_CheckedChanged(sender As Object, e As System.EventArgs) Handles ChkB1.CheckedChanged
        If ChkB1.Checked Then ChkB1.ImageIndex = 0 Else ChkB1.ImageIndex = 1
    End Sub

    Private Sub Button10_Click(sender As System.Object, e As System.EventArgs) Handles Button10.Click
        Me.Close()
        Me.Dispose()
        On Error Resume Next
        kind_in.Close()
    End Sub

    ''' <summary>
    ''' lok_b locks entry after a save (only save+new and print stay enabled); unlok_b is its mirror.
    ''' </summary>
    Sub lok_b()
        lok(False)
    End Sub
    Sub unlok_b()
        lok(True)
    End Sub
    Private Sub lok(ByVal v As Boolean)
        For Each ctl As Control In New Control() {fs_memo, fs_ref, Button1, dg, stor_name, to_stor, Button12, Button14, Button15, Button11, Button3}
            ctl.Enabled = v
        Next
        Button6.Enabled = Not v
        Button5.Enabled = Not v
    End Sub

    ''' <summary>
    ''' Resets the item line only.
    ''' </summary>
    Sub cleartxt()
        k_n_nom.Text = ""
        k_n_nom0.Text = ""
        countt.Text = "1"
        sale_p.Text = "0"
        s_raseed.Text = "0"
        k_name0.Text = ""
        k_khasm0.Text = "0"
        k_khasm0_c.Text = "0"
        k_unit_name0.Text = ""
        k_n_nom.Focus()
    End Sub

    ''' <summary>
    ''' Starts a new transfer: the item line, date, time, reference and every total.
    ''' </summary>
    Sub cleartxt2()
        cleartxt()
        s_date.EditValue = DateTime.Today
        s_time.EditValue = DateTime.Now
        fs_ref.Text = ""
        For Each ctl As Control In New Control() {fs_total, fs_khasm_p, fs_tak, fs_reph, cash, net, resale, pcash, back, TotalAmount}
            ctl.Text = "0"
        Next
        k_n_nom.Focus()
    End Sub
End Class
