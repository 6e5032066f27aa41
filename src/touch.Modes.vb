' Sets the state of the touch sale form: it locks and unlocks its entry controls, clears its
' fields, and handles closing and loading the form. cleartxt resets only the item line. cleartxt2
' also resets the date, time and every total and payment field. Both then return focus to k_n_nom
' so entry starts there.
Imports DevExpress.XtraPrinting
Imports DevExpress
Imports DevExpress.XtraEditors
Imports DevExpress.XtraTreeList
Imports DevExpress.XtraTreeList.Nodes
Imports DevExpress.Utils

Partial Public Class touch
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Locks the sale entry controls and leaves only Button6 and Button5 active. unlok_b reverses
    ''' each of these settings.
    ''' </summary>
    Public Sub lok_b()
        Button1.Enabled = False
        dg.Enabled = False
        Button14.Enabled = False
        Button3.Enabled = False
        Button6.Enabled = True
        Button5.Enabled = True
        ChkB1.Enabled = False
        k_n_nom.Enabled = False
    End Sub
    Public Sub unlok_b()
        Button1.Enabled = True
        dg.Enabled = True
        Button14.Enabled = True
        Button3.Enabled = True
        Button6.Enabled = False
        Button5.Enabled = False
        ChkB1.Enabled = True
        k_n_nom.Enabled = True
    End Sub
    Public Sub cleartxt()
        k_n_nom.Text = ""
        k_n_nom0.Text = ""
        ' The count restarts at 1 and the price and discounts at 0, so these fields hold a number
        ' instead of staying empty after clearing.
        countt.Text = "1"
        sale_p.Text = "0"
        k_name0.Text = ""
        k_khasm0.Text = "0"
        k_khasm0_c.Text = "0"
        k_unit_name0.Text = ""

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

        s_date.EditValue = Date.Today
        s_time.EditValue = Date.Now

        ' Numbers are assigned to Text and stored as their string form, so TotalAmount's 0.0 below
        ' also becomes "0".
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
        TotalAmount.Text = 0.0
        k_n_nom.Focus()
    End Sub
    Private Sub CheckButton1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChkB1.CheckedChanged
        ' Checked shows image 0 and unchecked shows image 1. touch_Load sets Checked to True,
        ' which runs this handler once at startup.
        If ChkB1.Checked = True Then
            ChkB1.ImageIndex = 0
        Else
            ChkB1.ImageIndex = 1
        End If
    End Sub
    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click
        Me.Close()
        Me.Dispose()
        ' From here on, errors are skipped, so a failing kind_in.Close cannot stop the handler
        ' after this form is already closed and disposed.
        On Error Resume Next
        kind_in.Close()
    End Sub
    Private Sub touch_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Split1.Panel2Collapsed = True
        ' The log-in opens this screen without a date; a sale takes its year from it.
        If s_date.EditValue Is Nothing Then s_date.EditValue = Date.Today : s_time.EditValue = Date.Now
        k_n_nom.Focus()
        ChkB1.Checked = True
        toc()
    End Sub
End Class
