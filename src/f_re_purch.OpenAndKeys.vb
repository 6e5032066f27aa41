' Loads one invoice and its lines, chosen by the key in id_ky, into this form, and handles the
' form's buttons, keys and grid clicks. t_Open_f_re_purch fills a header table and binds each
' header control to one of its columns. It then fills the lines table sub_re_purch into the
' form-level DSet2 and maps the grid's designer columns onto that table. Grid edits and kind_prop
' dialog edits land in DSet2, and the save handler writes them back through a SqlCommandBuilder.
' Item entry runs through k_n_nom: typed codes, the kind_in picker and the btuch quick buttons all
' put a code there. Totals go to and from the f_sumery dialog, and function keys are mapped to
' button clicks.
Imports System.Data.SqlClient
Partial Public Class f_re_purch
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Binding controls with DataBindings.Add throws if a control already has a binding for the
    ''' same property, so this expects controls that have not been bound yet.
    ''' </summary>
    Sub t_Open_f_re_purch()
        Try
            ' This DSet2 is local to the Try block and holds only the header table. After End Try
            ' the name DSet2 refers to the form-level DataSet, which receives the lines table.
            Dim DSet2 As New DataSet
            ' The adapter opens the closed Conn itself for Fill and closes it again, so no
            ' Open/Close is needed here. id_ky is passed as a parameter, not spliced into the SQL.
            Dim DAdap2 As New SqlDataAdapter(SQLstr_f_re_purch, Conn)
            DAdap2.SelectCommand.Parameters.AddWithValue("@id_ky", id_ky.Text)
            DSet2.Clear()
            DAdap2.Fill(DSet2, "f_slae")
            ' Every header control is bound to the same table f_slae, so all of them show the
            ' current row of the same DataSet. If the query returns several rows, they show the
            ' first.
            oto.DataBindings.Add("Text", DSet2, "f_slae.oto")
            fs_code.DataBindings.Add("text", DSet2, "f_slae.fs_code")
            s_date.DataBindings.Add("EditValue", DSet2, "f_slae.fs_date")
            s_time.DataBindings.Add("EditValue", DSet2, "f_slae.fs_time")
            box_name.DataBindings.Add("text", DSet2, "f_slae.box_name")
            stor_name.DataBindings.Add("Text", DSet2, "f_slae.stor_name")
            mandop.DataBindings.Add("Text", DSet2, "f_slae.mandop")
            fs_ref.DataBindings.Add("Text", DSet2, "f_slae.fs_ref")
            ac_code0.DataBindings.Add("Text", DSet2, "f_slae.ac_code")
            ac_name0.DataBindings.Add("Text", DSet2, "f_slae.ac_name")
            fs_pmethod.DataBindings.Add("EditValue", DSet2, "f_slae.fs_pmethod")
            fs_total.DataBindings.Add("Text", DSet2, "f_slae.fs_total")
            fs_khasm_p.DataBindings.Add("Text", DSet2, "f_slae.fs_khasm_p")
            fs_khasm_c.DataBindings.Add("Text", DSet2, "f_slae.fs_khasm_c")
            fs_safi.DataBindings.Add("Text", DSet2, "f_slae.fs_safi")
            f_tax.DataBindings.Add("Text", DSet2, "f_slae.f_tax")
            fs_safi_a.DataBindings.Add("Text", DSet2, "f_slae.fs_safi_a")
            fs_madfo.DataBindings.Add("Text", DSet2, "f_slae.fs_madfo")
            fs_baki.DataBindings.Add("Text", DSet2, "f_slae.fs_baki")
            fs_tak.DataBindings.Add("Text", DSet2, "f_slae.fs_tak")
            fs_reph.DataBindings.Add("Text", DSet2, "f_slae.fs_reph")
            fs_memo.DataBindings.Add("Text", DSet2, "f_slae.fs_memo")
            user_add.DataBindings.Add("Text", DSet2, "f_slae.user_add")
            date_add.DataBindings.Add("Text", DSet2, "f_slae.date_add")
            user_mod.DataBindings.Add("Text", DSet2, "f_slae.user_mod")
            date_mod.DataBindings.Add("Text", DSet2, "f_slae.date_mod")
            cash.DataBindings.Add("Text", DSet2, "f_slae.cash")
            net.DataBindings.Add("Text", DSet2, "f_slae.net")
            resale.DataBindings.Add("Text", DSet2, "f_slae.resale")
            pcash.DataBindings.Add("Text", DSet2, "f_slae.pcash")
            back.DataBindings.Add("Text", DSet2, "f_slae.back")
            f_hala.DataBindings.Add("Text", DSet2, "f_slae.f_hala")
            ' id_ky is bound last, and from here on it shows the loaded row's key. The line query
            ' below reads id_ky.Text again, so it sees the bound value.
            id_ky.DataBindings.Add("Text", DSet2, "f_slae.id_ky")

            ' Looks up the tax column of acounts for the loaded account code and assigns it to
            ' Checked. Doubling quotes keeps an apostrophe in the code from ending the SQL
            ' literal, for example A'1 becomes A''1.
            ac_tax.Checked = Mod2.DLookup("tax", "acounts", "ac_code ='" & Replace(ac_code0.Text, "'", "''") & "'")
            ' TotalAmount starts with the same value as fs_safi_a. The summary dialog later
            ' overwrites both with the same value.
            TotalAmount.Text = fs_safi_a.Text
        Catch ex As SqlException
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SQL Error")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "General Error")
        End Try

        Try
            ' Clears any unbound rows left from earlier entry before the grid is bound to the
            ' lines table.
            dg.Rows.Clear()
            ' Conn is opened explicitly here and closed both after Fill and again in Finally, so
            ' it ends up closed even when Fill throws.
            Conn.Open()
            Dim daf_re_purch2 As New SqlDataAdapter(SQLstr_sub_re_purch, Conn)
            daf_re_purch2.SelectCommand.Parameters.AddWithValue("@id_ky", id_ky.Text)
            daf_re_purch2.Fill(DSet2, "sub_re_purch")
            Conn.Close()
            ' With auto-generation off, only the designer's columns appear. Each one is tied to a
            ' field by its index, so reordering the columns in the designer changes which field
            ' each shows.
            dg.AutoGenerateColumns = False
            ' Column 0 is not mapped, because it receives the running row number below. Columns 19
            ' and 20 are also left unmapped.
            dg.Columns(1).DataPropertyName = "sf_k_code"
            dg.Columns(2).DataPropertyName = "sf_k_name"
            dg.Columns(3).DataPropertyName = "sf_k_unit_name"
            dg.Columns(4).DataPropertyName = "sf_raseed"
            dg.Columns(5).DataPropertyName = "sf_count"
            dg.Columns(6).DataPropertyName = "sf_sale"
            dg.Columns(7).DataPropertyName = "sf_b_total"
            dg.Columns(8).DataPropertyName = "sf_khasm_p"
            dg.Columns(9).DataPropertyName = "sf_khasm_c"
            dg.Columns(10).DataPropertyName = "sf_a_total"
            dg.Columns(11).DataPropertyName = "sf_tax"
            dg.Columns(12).DataPropertyName = "sf_total"
            dg.Columns(13).DataPropertyName = "sf_cost"
            dg.Columns(14).DataPropertyName = "sf_reph"
            dg.Columns(15).DataPropertyName = "serials"
            dg.Columns(16).DataPropertyName = "shohna"
            dg.Columns(17).DataPropertyName = "tot"
            dg.Columns(18).DataPropertyName = "fs_code"
            dg.Columns(21).DataPropertyName = "model"
            dg.Columns(22).DataPropertyName = "edit"
            dg.Columns(23).DataPropertyName = "wasf"
            dg.Columns("id_ky1").DataPropertyName = "id_ky"
            ' Setting DataSource and then DataMember binds the grid to the sub_re_purch table, so
            ' edits in the grid change rows of DSet2 directly.
            dg.DataSource = DSet2
            dg.DataMember = "sub_re_purch"
        Catch ex As SqlException
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SQL Error")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "General Error")
        Finally
            Conn.Close()
        End Try
        ' Column 5 is the one mapped to sf_count, so unit_count gets a total taken from that
        ' column. Val turns a blank or non-numeric result into 0.
        unit_count.Text = Val(gerTotal(dg, 5))
        ' Numbers the rows from 1, so three lines get 1, 2, 3. With no rows the loop does not run.
        ' This also runs after a failed load, because both Try blocks swallow their errors.
        For i As Integer = 0 To dg.RowCount - 1
            dg.Rows(i).Cells(0).Value = i + 1
        Next

    End Sub

    ''' <summary>
    ''' Saves grid changes from DSet2's sub_re_purch table through an adapter whose INSERT, UPDATE
    ''' and DELETE commands the SqlCommandBuilder derives from the lines SELECT.
    ''' </summary>
    Private Sub Button36_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim ds As New DataSet
        Dim changes As New DataSet
        Dim da As New SqlDataAdapter(SQLstr_sub_re_purch, Conn)
        Dim cb As New SqlCommandBuilder(da)
        ' Commits the edit still open in the bound grid row. Without this, the last typed cell
        ' would not count as a change and would not be saved.
        Me.BindingContext(DSet2, "sub_re_purch").EndCurrentEdit()
        If DSet2.HasChanges Then
            changes = DSet2.GetChanges()
            ' GetChanges returns Nothing when no rows are in the requested state, which is why
            ' each Update is guarded. Modified, Added and Deleted rows are sent as separate
            ' batches in that order.
            ds = changes.GetChanges(DataRowState.Modified)

            If Not ds Is Nothing Then
                da.Update(ds.Tables(0))
            End If

            ds = changes.GetChanges(DataRowState.Added)

            If Not ds Is Nothing Then
                da.Update(ds.Tables(0))
            End If

            ds = changes.GetChanges(DataRowState.Deleted)

            If Not ds Is Nothing Then
                da.Update(ds.Tables(0))
            End If

            ' Marks every row as unchanged after the updates. Without this, the next save would
            ' send the same rows again.
            DSet2.AcceptChanges()

        End If
        ' The success message appears even when there were no changes to save.
        MsgBox("تم الحفظ بنجاح..", MsgBoxStyle.Information)

    End Sub

    ''' <summary>
    ''' Copies the invoice totals into a new f_sumery dialog, disables its Button1 and resale
    ''' fields, and copies the edited totals back only when the dialog returns OK.
    ''' </summary>
    Private Sub Button37_Click_2(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim frm As New f_sumery
        frm.fs_total.Text = fs_total.Text
        ' CDbl throws when f_tax holds text that is not a number, including an empty string.
        frm.tax.Text = CDbl(f_tax.Text)
        frm.fs_khasm_p.Text = fs_khasm_p.Text
        frm.fs_khasm_c.Text = fs_khasm_c.Text
        frm.fs_safi.Text = fs_safi.Text
        frm.fs_safi_a.Text = fs_safi_a.Text
        frm.cash.Text = fs_madfo.Text
        frm.fs_baki.Text = fs_baki.Text
        frm.f.Text = "f_re_purch"
        ' frm.cash was already set from fs_madfo above. This later assignment replaces it, so the
        ' dialog's cash shows cash.Text.
        frm.cash.Text = cash.Text
        frm.net.Text = net.Text
        frm.resale.Text = resale.Text
        frm.pcash.Text = pcash.Text
        frm.back.Text = back.Text
        frm.fs_madfo.Text = fs_madfo.Text
        frm.Button1.Enabled = False
        frm.resale.Enabled = False
        frm.fs_khasm_c.Focus()

        If frm.ShowDialog() = DialogResult.OK Then

            TotalAmount.Text = frm.fs_safi_a.Text
            fs_total.Text = frm.fs_total.Text
            fs_khasm_p.Text = frm.fs_khasm_p.Text
            fs_khasm_c.Text = frm.fs_khasm_c.Text
            fs_safi.Text = frm.fs_safi.Text
            fs_safi_a.Text = frm.fs_safi_a.Text
            fs_madfo.Text = frm.fs_madfo.Text
            fs_baki.Text = frm.fs_baki.Text
            cash.Text = frm.cash.Text
            net.Text = frm.net.Text
            resale.Text = frm.resale.Text
            pcash.Text = frm.pcash.Text
            back.Text = frm.back.Text

        End If
        ' A form shown with ShowDialog is not disposed when it closes, so it is disposed here
        ' after its values are read.
        frm.Dispose()
    End Sub

    ''' <summary>
    ''' Splits the net total fs_safi between paid (fs_madfo) and remaining (fs_baki) by payment
    ''' method. With a net of 150, the first option gives paid 150 and remaining 0, and the second
    ''' gives paid 0 and remaining 150. Any other value leaves both fields as they are.
    ''' </summary>
    Private Sub fs_pmethod_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fs_pmethod.SelectedIndexChanged
        If fs_pmethod.EditValue = "نقدي" Then
            fs_madfo.Text = fs_safi.Text
            fs_baki.Text = 0
        ElseIf fs_pmethod.EditValue = "آجل" Then
            fs_madfo.Text = 0
            fs_baki.Text = fs_safi.Text

        End If
    End Sub

    ''' <summary>
    ''' Starts a new invoice: calls sav first, resets date, time and state labels, loads the default
    ''' account and its tax flag from the nakd_purch values, then clears the fields and the grid and
    ''' unlocks the buttons.
    ''' </summary>
    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        sav()
        s_date.EditValue = Date.Today
        s_time.EditValue = Date.Now

        hala.Text = "new"
        hala2.Text = "جديد"


        ac_code0.Text = nakd_purch
        ac_name0.Text = nakd_purch_t
        ac_tax.Checked = nakd_purch_tax
        maxid_sales()
        cleartxt2()
        unit_count.Text = 0

        ' The grid must be unbound before Rows.Clear, because clearing the rows of a data-bound
        ' grid throws an InvalidOperationException.
        dg.DataSource = Nothing
        dg.DataMember = Nothing
        dg.Rows.Clear()

        unlok_b()

    End Sub

    ''' <summary>
    ''' Maps shortcut keys to button clicks through PerformClick, so each key runs the same code as
    ''' its button. The form sees keys pressed in child controls only when KeyPreview is on.
    ''' </summary>
    Private Sub f_re_purch_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F5 Then
            Button12.PerformClick()
        End If

        If e.KeyCode = Keys.F3 Then
            Button13.PerformClick()
        End If

        If e.KeyCode = Keys.F8 Then
            Button14.PerformClick()
        End If

        If e.KeyCode = Keys.F7 Then
            Button15.PerformClick()
        End If

        If e.KeyCode = Keys.F12 Then
            Button3.PerformClick()
        End If

        If e.KeyCode = Keys.F9 Then
            Button4.PerformClick()
        End If

        If e.KeyCode = Keys.F11 Then
            Button5.PerformClick()
        End If

        If e.KeyCode = Keys.F10 Then
            Button6.PerformClick()
        End If

        If e.KeyCode = Keys.Escape Then
            ' Escape closes the kind_in picker window rather than this form.
            kind_in.Close()
        End If


        If e.KeyCode = Keys.F2 Then
            But7.PerformClick()
        End If

    End Sub

    ''' <summary>
    ''' Down arrow in the code box opens the picker when text is present, then moves focus into its
    ''' list so the user can continue with the arrow keys.
    ''' </summary>
    Private Sub k_n_nom_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles k_n_nom.KeyDown
        If e.KeyCode = Keys.Down Then
            If k_n_nom.Text.Length > 0 Then
                But7.PerformClick()
            End If
            ' From this point to the end of the procedure, errors are skipped. An empty list,
            ' where Items(0) does not exist, therefore fails silently.
            On Error Resume Next
            kind_in.Focus()
            ' Selecting and focusing the first item puts the list's keyboard cursor on it, so the
            ' next arrow press moves from there.
            kind_in.ListView1.Items(0).Selected = True

            kind_in.ListView1.Items(0).Focused = True

        End If

    End Sub

    ''' <summary>
    ''' Shows the item code, account and unit, then the DLast lookup filtered on those three values,
    ''' with single quotes doubled in each one.
    ''' </summary>
    Private Sub Button36_Click_2(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MsgBox(k_n_nom0.Text)
        MsgBox(ac_code0.Text)
        MsgBox(k_unit_name0.Text)

        MsgBox(DLast("oto", "sf_sale", "last_sale_for_cust", "sf_k_code='" & Replace(k_n_nom0.Text, "'", "''") & _
               "' and ac_code='" & _
               Replace(ac_code0.Text, "'", "''") & "' and sf_k_unit_name='" & Replace(k_unit_name0.Text, "'", "''") & "'"))
    End Sub

    ''' <summary>
    ''' Opens the kind_prop dialog for the selected line when its edit column is clicked. On Error
    ''' Resume Next covers the whole handler, so any failure here is skipped without a message.
    ''' </summary>
    Private Sub dg_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dg.CellContentClick
        On Error Resume Next
        If dg.SelectedRows.Count > 0 Then
            ' Clicks on a row or column header arrive with index -1. They are ignored so the
            ' Columns lookup below gets a valid index.
            If e.ColumnIndex = -1 Or e.RowIndex = -1 Then
                Exit Sub
            End If

            If dg.Columns(e.ColumnIndex).Name = "edit" Then
                ' The dialog is filled from the first selected row, not from e.RowIndex, so it
                ' edits whichever row is selected when that differs from the clicked one.
                kind_prop.Lbl1.Text = dg.SelectedRows(0).Cells("sf_k_name").Value
                ' Convert.ToString turns a DBNull cell into an empty string, so empty fields open
                ' blank in the dialog.
                kind_prop.serials.Text = Convert.ToString(dg.SelectedRows(0).Cells("serials").Value)
                kind_prop.shohna.Text = Convert.ToString(dg.SelectedRows(0).Cells("shohna").Value)
                kind_prop.wasf.Text = Convert.ToString(dg.SelectedRows(0).Cells("wasf").Value)
                kind_prop.frm.Text = "edit"
                kind_prop.f.Text = "f_re_purch"
                If kind_prop.ShowDialog() = DialogResult.OK Then
                    ' Writing to the cells of the bound grid updates the sub_re_purch row. Once
                    ' that edit is committed, the save handler sees the row as modified.
                    dg.SelectedRows(0).Cells("serials").Value = kind_prop.serials.Text
                    dg.SelectedRows(0).Cells("shohna").Value = kind_prop.shohna.Text
                    dg.SelectedRows(0).Cells("wasf").Value = kind_prop.wasf.Text
                End If
            End If

        Else
            ' Runs when no row is selected and asks the user to pick an item first.
            msgbox_f0("اختر صنف للتعديل عليه")
        End If
    End Sub

    Private Sub Button7_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)

        MsgBox(Me.Name)
    End Sub

    ''' <summary>
    ''' A quick-entry button: a Tag of "0" means no barcode has been assigned. Otherwise the Tag is
    ''' put into k_n_nom as the item code and leave_code processes it, just as if the code had been
    ''' typed.
    ''' </summary>
    Private Sub btuch1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btuch1.Click
        If btuch1.Tag = "0" Then
            msgbox_f0("لم يتم تعريف رقم باركود لهذا الصنف")
        Else
            k_n_nom.Text = btuch1.Tag
            k_n_nom.Focus()
            leave_code()

        End If
    End Sub

    Private Sub btuch2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btuch2.Click

        If btuch2.Tag = "0" Then
            msgbox_f0("لم يتم تعريف رقم باركود لهذا الصنف")
        Else
            k_n_nom.Text = btuch2.Tag
            k_n_nom.Focus()
            leave_code()
        End If
    End Sub

    Private Sub btuch3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btuch3.Click

        If btuch3.Tag = "0" Then
            msgbox_f0("لم يتم تعريف رقم باركود لهذا الصنف")
        Else
            k_n_nom.Text = btuch3.Tag
            k_n_nom.Focus()
            leave_code()
        End If
    End Sub

    Private Sub btuch4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btuch4.Click

        If btuch4.Tag = "0" Then
            msgbox_f0("لم يتم تعريف رقم باركود لهذا الصنف")
        Else
            k_n_nom.Text = btuch4.Tag
            k_n_nom.Focus()
            leave_code()
        End If
    End Sub

    Private Sub btuch5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btuch5.Click

        If btuch5.Tag = "0" Then
            msgbox_f0("لم يتم تعريف رقم باركود لهذا الصنف")
        Else
            k_n_nom.Text = btuch5.Tag
            k_n_nom.Focus()
            leave_code()
        End If
    End Sub

    Private Sub btuch6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btuch6.Click

        If btuch6.Tag = "0" Then
            msgbox_f0("لم يتم تعريف رقم باركود لهذا الصنف")
        Else
            k_n_nom.Text = btuch6.Tag
            k_n_nom.Focus()
            leave_code()
        End If
    End Sub

    Private Sub btuch7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btuch7.Click

        If btuch7.Tag = "0" Then
            msgbox_f0("لم يتم تعريف رقم باركود لهذا الصنف")
        Else
            k_n_nom.Text = btuch7.Tag
            k_n_nom.Focus()
            leave_code()
        End If
    End Sub

    Private Sub btuch8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btuch8.Click

        If btuch8.Tag = "0" Then
            msgbox_f0("لم يتم تعريف رقم باركود لهذا الصنف")
        Else
            k_n_nom.Text = btuch8.Tag
            k_n_nom.Focus()
            leave_code()
        End If
    End Sub

    Private Sub btuch9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btuch9.Click

        If btuch9.Tag = "0" Then
            msgbox_f0("لم يتم تعريف رقم باركود لهذا الصنف")
        Else
            k_n_nom.Text = btuch9.Tag
            k_n_nom.Focus()
            leave_code()
        End If
    End Sub

    Private Sub btuch10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btuch10.Click

        If btuch10.Tag = "0" Then
            msgbox_f0("لم يتم تعريف رقم باركود لهذا الصنف")
        Else
            k_n_nom.Text = btuch10.Tag
            k_n_nom.Focus()
            leave_code()
        End If
    End Sub

    Private Sub btuch11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btuch11.Click

        If btuch11.Tag = "0" Then
            msgbox_f0("لم يتم تعريف رقم باركود لهذا الصنف")
        Else
            k_n_nom.Text = btuch11.Tag
            k_n_nom.Focus()
            leave_code()
        End If
    End Sub

    Private Sub btuch12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btuch12.Click

        If btuch12.Tag = "0" Then
            msgbox_f0("لم يتم تعريف رقم باركود لهذا الصنف")
        Else
            k_n_nom.Text = btuch12.Tag
            k_n_nom.Focus()
            leave_code()
        End If
    End Sub

    Private Sub btuch13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btuch13.Click

        If btuch13.Tag = "0" Then
            msgbox_f0("لم يتم تعريف رقم باركود لهذا الصنف")
        Else
            k_n_nom.Text = btuch13.Tag
            k_n_nom.Focus()
            leave_code()
        End If
    End Sub

    Private Sub btuch14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btuch14.Click

        If btuch14.Tag = "0" Then
            msgbox_f0("لم يتم تعريف رقم باركود لهذا الصنف")
        Else
            k_n_nom.Text = btuch14.Tag
            k_n_nom.Focus()
            leave_code()
        End If
    End Sub

    Private Sub btuch15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btuch15.Click

        If btuch15.Tag = "0" Then
            msgbox_f0("لم يتم تعريف رقم باركود لهذا الصنف")
        Else
            k_n_nom.Text = btuch15.Tag
            k_n_nom.Focus()
            leave_code()
        End If
    End Sub

    Private Sub btuch16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btuch16.Click

        If btuch16.Tag = "0" Then
            msgbox_f0("لم يتم تعريف رقم باركود لهذا الصنف")
        Else
            k_n_nom.Text = btuch16.Tag
            k_n_nom.Focus()
            leave_code()
        End If
    End Sub

    Private Sub btuch17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btuch17.Click

        If btuch17.Tag = "0" Then
            msgbox_f0("لم يتم تعريف رقم باركود لهذا الصنف")
        Else
            k_n_nom.Text = btuch17.Tag
            k_n_nom.Focus()
            leave_code()
        End If
    End Sub

    Private Sub btuch18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btuch18.Click

        If btuch18.Tag = "0" Then
            msgbox_f0("لم يتم تعريف رقم باركود لهذا الصنف")
        Else
            k_n_nom.Text = btuch18.Tag
            k_n_nom.Focus()
            leave_code()
        End If
    End Sub

    Private Sub btuch19_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btuch19.Click

        If btuch19.Tag = "0" Then
            msgbox_f0("لم يتم تعريف رقم باركود لهذا الصنف")
        Else
            k_n_nom.Text = btuch19.Tag
            k_n_nom.Focus()
            leave_code()
        End If
    End Sub

    ''' <summary>
    ''' Same pattern as btuch1. Each btuchN handler differs only in which button's Tag it reads.
    ''' </summary>
    Private Sub btuch20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btuch20.Click
        If btuch20.Tag = "0" Then
            msgbox_f0("لم يتم تعريف رقم باركود لهذا الصنف")
        Else
            k_n_nom.Text = btuch20.Tag
            k_n_nom.Focus()
            leave_code()
        End If
    End Sub

    ''' <summary>
    ''' Same steps as But7_Click. It has no Handles clause, so it runs only if it is wired
    ''' elsewhere.
    ''' </summary>
    Private Sub CheckButton1_CheckedChanged_2(ByVal sender As System.Object, ByVal e As System.EventArgs)
        kind_in.Left = k_n_nom.Left + k_n_nom.Width - kind_in.Width
        kind_in.Top = k_n_nom.Top + 3 * k_n_nom.Height + 5

        kind_in.s1.Text = k_n_nom.Text
        kind_in.stor_name0.Text = stor_name.Text
        kind_in.f.Text = "f_re_purch"
        kind_in.fill_all_kinds()
        kind_in.Show()
        k_n_nom.Focus()
    End Sub

    Private Sub Button7_Click_2(ByVal sender As System.Object, ByVal e As System.EventArgs)
        print_invoice()
    End Sub

    Private Sub But7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles But7.Click
        ' Lines up the picker's right edge with the code box, three box heights plus 5 below its
        ' top. For example, Left 400, Width 200 and picker width 300 give Left 300, and Top 50
        ' with Height 20 gives Top 115.
        kind_in.Left = k_n_nom.Left + k_n_nom.Width - kind_in.Width
        kind_in.Top = k_n_nom.Top + 3 * k_n_nom.Height + 5

        ' Passes the typed text and the store name to the picker, and sets its f label to
        ' "f_re_purch", before fill_all_kinds loads the list.
        kind_in.s1.Text = k_n_nom.Text
        kind_in.stor_name0.Text = stor_name.Text
        kind_in.f.Text = "f_re_purch"
        kind_in.fill_all_kinds()
        ' Show is modeless, so focus is moved back to the code box and typing can continue while
        ' the list stays open.
        kind_in.Show()
        k_n_nom.Focus()
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        ' Sets the print count from u_print_count before printing. re_purch_kind picks the roll
        ' layout or the A4 layout, and any other value prints nothing.
        c_print = u_print_count
        If re_purch_kind = "ورقة رول" Then
            print_invoice()
        ElseIf re_purch_kind = "ورقة كاملة a4" Then
            print_invoice2()
        End If
    End Sub

    Private Sub Button7_Click_3(ByVal sender As System.Object, ByVal e As System.EventArgs)
        user21.uu.Text = My.Settings.user_in
        uu_ss = My.Settings.user_in
        ' Single quotes in the stored user name are doubled so the SQL literal stays intact.
        ' SQLstr_users2 is assigned before user21 is shown and t_Open_user21 is called.
        SQLstr_users2 = "SELECT * FROM users WHERE U_username='" & Replace(My.Settings.user_in, "'", "''") & "'"
        user21.Show()
        user21.t_Open_user21()
    End Sub

End Class
