' Holds one entry form's controls and its mode helpers. lok_b and unlok_b switch the form between
' a locked state and an editable state. tas_Load prepares the form: it fills the store list, loads
' the logo and shows or hides grid columns from string flags. cleartxt resets only the single-item
' entry fields. cleartxt2 resets those fields and also the date, time, reference and every total,
' so it serves as the full reset for a new document.
Imports System.Data.SqlClient
Imports System.Management
Imports System.IO.Ports
Imports Microsoft.Win32
Imports System.Drawing.Drawing2D
Partial Public Class tas
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Control fields are declared WithEvents so that event handlers in this partial class can
    ''' attach to them with Handles clauses.
    ''' </summary>
    Friend WithEvents btuch16 As System.Windows.Forms.Button
    Friend WithEvents btuch17 As System.Windows.Forms.Button
    Friend WithEvents btuch18 As System.Windows.Forms.Button
    Friend WithEvents btuch10 As System.Windows.Forms.Button
    Friend WithEvents btuch9 As System.Windows.Forms.Button
    Friend WithEvents fs_khasm_p As System.Windows.Forms.TextBox
    Friend WithEvents fs_tak As System.Windows.Forms.TextBox
    Friend WithEvents fs_reph As System.Windows.Forms.TextBox
    Friend WithEvents tot0 As System.Windows.Forms.TextBox
    Friend WithEvents dg As System.Windows.Forms.DataGridView
    Friend WithEvents oto As System.Windows.Forms.TextBox
    Friend WithEvents date_mod As System.Windows.Forms.TextBox
    Friend WithEvents user_mod As System.Windows.Forms.TextBox
    Friend WithEvents date_add As System.Windows.Forms.TextBox
    Friend WithEvents user_add As System.Windows.Forms.TextBox
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents TextEdit1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents fs_total As System.Windows.Forms.TextBox
    Friend WithEvents k_n_nom0 As System.Windows.Forms.TextBox
    Friend WithEvents k_unit_name0 As System.Windows.Forms.TextBox
    Friend WithEvents back As System.Windows.Forms.TextBox
    Friend WithEvents pcash As System.Windows.Forms.TextBox
    Friend WithEvents resale As System.Windows.Forms.TextBox
    Friend WithEvents net As System.Windows.Forms.TextBox
    Friend WithEvents cash As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents But7 As System.Windows.Forms.Button
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents id_ky As System.Windows.Forms.TextBox
    ''' <summary>
    ''' These are the columns of dg. tas_Load finds columns by their string name, so renaming a
    ''' column's Name breaks the matching lookup there.
    ''' </summary>
    Friend WithEvents s As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents sf_k_code As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents sf_k_name As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents sf_k_unit_name As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents sf_raseed As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents sf_count As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents sf_cost As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents sf_total As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents serials As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents shohna As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents tot As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents fs_code1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents oto_sf As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents setu As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents model As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents edit As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents wasf As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents id_ky1 As System.Windows.Forms.DataGridViewTextBoxColumn

    ''' <summary>
    ''' Setting ImageIndex picks image 0 from the checkbox's image list when it is checked and image
    ''' 1 when it is not, so that list needs at least two images.
    ''' </summary>
    Private Sub CheckButton1_CheckedChanged(sender As Object, e As System.EventArgs) Handles ChkB1.CheckedChanged
        If ChkB1.Checked = True Then
            ChkB1.ImageIndex = 0
        Else
            ChkB1.ImageIndex = 1
        End If
    End Sub
    ''' <summary>
    ''' Locks editing by disabling the entry controls, the grid and the store list, and enables only
    ''' Button6 and Button5. unlok_b sets every one of these controls to the opposite value, so any
    ''' control added to one method needs the inverse line in the other.
    ''' </summary>
    Sub lok_b()
        fs_memo.Enabled = False
        fs_ref.Enabled = False
        Button1.Enabled = False
        dg.Enabled = False
        stor_name.Enabled = False
        Button12.Enabled = False
        Button14.Enabled = False
        Button15.Enabled = False
        Button11.Enabled = False
        Button3.Enabled = False
        Button6.Enabled = True
        Button5.Enabled = True
    End Sub
    ''' <summary>
    ''' Reopens the controls that lok_b disabled and disables Button6 and Button5. Because of this,
    ''' only one of those two groups can be used at a time.
    ''' </summary>
    Sub unlok_b()
        fs_memo.Enabled = True
        fs_ref.Enabled = True
        Button1.Enabled = True
        dg.Enabled = True
        stor_name.Enabled = True
        Button12.Enabled = True
        Button14.Enabled = True
        Button15.Enabled = True
        Button11.Enabled = True
        Button3.Enabled = True
        Button6.Enabled = False
        Button5.Enabled = False
    End Sub

    Private Sub Button10_Click(sender As System.Object, e As System.EventArgs) Handles Button10.Click
        Me.Close()
        Me.Dispose()
        ' This statement is placed after Close and Dispose, so it suppresses only an error from
        ' closing kind_in, for example when that form is already gone.
        On Error Resume Next
        kind_in.Close()
    End Sub

    Private Sub tas_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' Collapsing Panel2 means the form opens showing only the first pane of Split1.
        Split1.Panel2Collapsed = True
        ComboBoxData(stor_name, "stors", "stor_name", "stor_name like'%%'", "stor_name")
        ' Selects the store saved in the application settings. If that text is not in the list
        ' just loaded, the combo simply shows the text.
        stor_name.Text = My.Settings.default_stor
        k_n_nom.Focus()
        ' From here to the end of the handler, a failing statement is skipped and loading
        ' continues. A missing logo file, or a column name not found in dg, therefore leaves that
        ' step undone without any message.
        On Error Resume Next
        Pic1.Image = Image.FromFile(DLookup2("logo", "prop"))
        Dim SQLst As String = "SELECT  * FROM prop "


        ' The flags are compared as exact strings. Any other value, such as "true" in lower case
        ' or an empty string, matches neither branch, so the column keeps the visibility set at
        ' design time.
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
        ' CODDE SET  HIDE & VISIBLE 
        If u_v_f4 = "True" Then
            dg.Columns("sf_khasm_p").Visible = True
        ElseIf u_v_f4 = "False" Then
            dg.Columns("sf_khasm_p").Visible = False
        End If
        ' CODDE SET    HIDE & VISIBLE 
        If u_v_f5 = "True" Then
            dg.Columns("sf_khasm_c").Visible = True
        ElseIf u_v_f5 = "False" Then
            dg.Columns("sf_khasm_c").Visible = False
        End If
        ' CODDE SET    HIDE & VISIBLE 
        If u_v_f6 = "True" Then
            dg.Columns("serials").Visible = True
        ElseIf u_v_f6 = "False" Then
            dg.Columns("serials").Visible = False
        End If
        ' CODDE SET     HIDE & VISIBLE 
        If u_v_f7 = "True" Then
            dg.Columns("shohna").Visible = True
        ElseIf u_v_f7 = "False" Then
            dg.Columns("shohna").Visible = False
        End If
        ' CODDE SET    HIDE & VISIBLE 

        If u_reph_view = "True" Then
            dg.Columns("sf_reph").Visible = True
        ElseIf u_reph_view = "False" Then
            dg.Columns("sf_reph").Visible = False
        End If
        ' Unlike the column flags, any value other than "True" unchecks the box. Changing Checked
        ' raises CheckedChanged, which updates the box's image to match.
        If v_chk8 = "True" Then
            ChkB1.Checked = True
        Else
            ChkB1.Checked = False
        End If

    End Sub

    ''' <summary>
    ''' Resets the line-entry fields for the next item: the count goes back to "1", the price,
    ''' balance and both discount boxes go to "0", and focus returns to k_n_nom.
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
    ''' Does everything cleartxt does and also resets s_date to today, s_time to the current time,
    ''' the reference and all total boxes. Use it only when starting a new document.
    ''' </summary>
    Sub cleartxt2()
        k_n_nom.Text = ""
        k_n_nom0.Text = ""
        countt.Text = "1"
        sale_p.Text = "0"
        s_raseed.Text = "0"
        k_name0.Text = ""
        k_khasm0.Text = "0"
        k_khasm0_c.Text = "0"
        k_unit_name0.Text = ""
        s_date.EditValue = DateTime.Today
        s_time.EditValue = DateTime.Now
        fs_ref.Text = ""
        ' Numeric values assigned to Text are turned into strings by implicit conversion, so each
        ' of these boxes shows "0". CDbl(0) below gives the same result.
        fs_total.Text = 0
        fs_khasm_p.Text = 0
        fs_tak.Text = 0
        fs_reph.Text = 0
        cash.Text = 0
        net.Text = 0
        resale.Text = 0
        pcash.Text = 0
        back.Text = 0
        TotalAmount.Text = CDbl(0)
        k_n_nom.Focus()
    End Sub


End Class
