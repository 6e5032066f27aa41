' Loads one saved sale, chosen by the key in id_ky, into the form and supports editing it. The
' header row is filled into a local DataSet and bound control by control. The line items go into
' the shared DSet2, which the grid dg shows through fixed column mappings. Other handlers work on
' that loaded state: they write grid changes back, exchange totals with a summary dialog, set paid
' and remaining amounts from the payment method, reset the form for a new entry, route function
' keys to buttons, edit line properties in kind_prop, and feed quick-item button codes into
' leave_code.
Imports System.Data.SqlClient
Partial Public Class re_sale
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs two independent Try blocks, header first and then lines, so a failed header load still
    ''' lets the lines load. Row numbering and the unit count run after both blocks whatever their
    ''' outcome. Each call adds new DataBindings to the same control properties, so the header part
    ''' is meant to run once per form instance; a repeat binding raises an exception, which the
    ''' general handler shows.
    ''' </summary>
    Public Sub t_Open_f_sale()

        Try
            Dim DSet As New DataSet
            Dim Adapter As New SqlDataAdapter(SQLstr_re_sale, Conn)
            ' The key is read from id_ky.Text as plain text, and the same key filters the line
            ' query further down.
            Adapter.SelectCommand.Parameters.AddWithValue("@id_ky", id_ky.Text)

            DSet.Clear()
            ' Fill opens and closes Conn itself when it is closed. The table name here must match
            ' the "f_slae." prefix in every binding path below.
            Adapter.Fill(DSet, "f_slae")

            ' The binding paths have the form table.column against the DataSet, so all controls
            ' share one currency position, which is the first row the query returns.
            oto.DataBindings.Add("Text", DSet, "f_slae.oto")
            fs_code.DataBindings.Add("text", DSet, "f_slae.fs_code")
            ' The date and time editors bind EditValue rather than Text, so they receive the typed
            ' column values rather than formatted strings.
            s_date.DataBindings.Add("EditValue", DSet, "f_slae.fs_date")
            s_time.DataBindings.Add("EditValue", DSet, "f_slae.fs_time")

            box_name.DataBindings.Add("text", DSet, "f_slae.box_name")
            stor_name.DataBindings.Add("Text", DSet, "f_slae.stor_name")
            mandop.DataBindings.Add("Text", DSet, "f_slae.mandop")
            fs_ref.DataBindings.Add("Text", DSet, "f_slae.fs_ref")
            ac_code0.DataBindings.Add("Text", DSet, "f_slae.ac_code")
            ac_name0.DataBindings.Add("Text", DSet, "f_slae.ac_name")
            fs_pmethod.DataBindings.Add("EditValue", DSet, "f_slae.fs_pmethod")
            fs_total.DataBindings.Add("Text", DSet, "f_slae.fs_total")
            fs_khasm_p.DataBindings.Add("Text", DSet, "f_slae.fs_khasm_p")
            fs_khasm_c.DataBindings.Add("Text", DSet, "f_slae.fs_khasm_c")
            fs_safi.DataBindings.Add("Text", DSet, "f_slae.fs_safi")
            f_tax.DataBindings.Add("Text", DSet, "f_slae.f_tax")
            fs_safi_a.DataBindings.Add("Text", DSet, "f_slae.fs_safi_a")
            fs_madfo.DataBindings.Add("Text", DSet, "f_slae.fs_madfo")
            fs_baki.DataBindings.Add("Text", DSet, "f_slae.fs_baki")
            fs_tak.DataBindings.Add("Text", DSet, "f_slae.fs_tak")
            fs_reph.DataBindings.Add("Text", DSet, "f_slae.fs_reph")
            fs_memo.DataBindings.Add("Text", DSet, "f_slae.fs_memo")
            user_add.DataBindings.Add("Text", DSet, "f_slae.user_add")
            date_add.DataBindings.Add("Text", DSet, "f_slae.date_add")
            user_mod.DataBindings.Add("Text", DSet, "f_slae.user_mod")
            date_mod.DataBindings.Add("Text", DSet, "f_slae.date_mod")
            cash.DataBindings.Add("Text", DSet, "f_slae.cash")
            net.DataBindings.Add("Text", DSet, "f_slae.net")
            resale.DataBindings.Add("Text", DSet, "f_slae.resale")
            pcash.DataBindings.Add("Text", DSet, "f_slae.pcash")
            back.DataBindings.Add("Text", DSet, "f_slae.back")
            f_hala.DataBindings.Add("Text", DSet, "f_slae.f_hala")
            ' id_ky is bound as well, so after this line its text comes from the loaded row; the
            ' line query below reads it again.
            id_ky.DataBindings.Add("Text", DSet, "f_slae.id_ky")

            ' Quotes in the account code are doubled so the code can sit inside the SQL literal. A
            ' null or non-boolean result makes CBool throw, which lands in the general handler
            ' after all bindings already exist.
            ac_tax.Checked = CBool(DLookup("tax", "acounts", "ac_code ='" + Replace(ac_code0.Text, "'", "''") + "'"))
            ' TotalAmount is a copy and is not bound, so later edits to fs_safi_a do not reach it
            ' unless the summary dialog writes both.
            TotalAmount.Text = fs_safi_a.Text
        Catch ex As SqlException
            MsgBox(ex.Message, vbCritical, "SQL Error")
        Catch ex As Exception
            MsgBox(ex.Message, vbCritical, "General Error")
        End Try

        Try

            dg.Rows.Clear()
            ' The connection is opened explicitly and closed in the inner Finally, so it is closed
            ' even when Fill fails; the outer Catch then shows the message.
            Conn.Open()
            Dim Adapter2 As New SqlDataAdapter(SQLstr_sub_re_sale, Conn)
            Adapter2.SelectCommand.Parameters.AddWithValue("@id_ky", id_ky.Text)

            Try
                ' DSet2 is shared with the save and grid handlers and outlives this call. Clearing
                ' it first keeps a reload from appending a second copy of the lines.
                DSet2.Clear()
                Adapter2.Fill(DSet2, "sub_re_sale")
            Finally
                Conn.Close()
            End Try


            ' The columns are designer-built and matched by position, so reordering them in the
            ' designer changes which field lands in which column. Column 0 stays unbound for the
            ' row number, and columns 19 and 20 get no mapping here.
            dg.AutoGenerateColumns = False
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
            ' This one column is matched by name rather than index, so it survives reordering.
            dg.Columns("id_ky1").DataPropertyName = "id_ky"

            dg.DataSource = DSet2
            ' DataMember must equal the table name given to Fill above, or the grid shows nothing.
            dg.DataMember = "sub_re_sale"


        Catch ex As SqlException
            MsgBox(ex.Message, vbCritical, "SQL Error")
        Catch ex As Exception
            MsgBox(ex.Message, vbCritical, "General Error")
        End Try

        ' Sums the grid's column 5, which is mapped to sf_count. If the line load failed, it sums
        ' whatever rows the grid still holds.
        unit_count.Text = Val(gerTotal(dg, 5))

        ' Writes 1-based sequence numbers into the unbound column 0; for example, three rows get
        ' 1, 2 and 3.
        For iii As Integer = 0 To dg.RowCount - 1
            dg.Rows(iii).Cells(0).Value = iii + 1
        Next

    End Sub

    Private Sub Button36_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim DSet2_Ch As New DataSet
        Dim Changes As New DataSet
        Dim objAdapter As New SqlDataAdapter(SQLstr_sub_re_sale, Conn)
        objAdapter.SelectCommand.Parameters.AddWithValue("@id_ky", id_ky.Text)
        Dim objBuilder As New SqlCommandBuilder(objAdapter)

        ' Commits any cell still being edited into DSet2; without this the last typed value would
        ' not count as a change.
        BindingContext(DSet2, "sub_re_sale").EndCurrentEdit()


        If DSet2.HasChanges() Then
            DSet2_Ch = DSet2.GetChanges()

            ' Modified, added and deleted rows are sent in that order, each as its own subset.
            ' GetChanges returns Nothing when no row is in that state, so each Update is guarded.
            Changes = DSet2_Ch.GetChanges(DataRowState.Modified)
            If Not (Changes Is Nothing) Then
                objAdapter.Update(Changes.Tables(0))
            End If

            Changes = DSet2_Ch.GetChanges(DataRowState.Added)
            If Not (Changes Is Nothing) Then
                objAdapter.Update(Changes.Tables(0))
            End If

            Changes = DSet2_Ch.GetChanges(DataRowState.Deleted)
            If Not (Changes Is Nothing) Then
                objAdapter.Update(Changes.Tables(0))
            End If

            ' Marks all rows unchanged so a second click does not resend them. This runs only
            ' after all three updates return, and an exception from Update is not caught in this
            ' method.
            DSet2.AcceptChanges()

        End If
        ' The success message is shown even when there were no changes to send.
        MsgBox("تم الحفظ بنجاح..", vbInformation)
    End Sub

    ''' <summary>
    ''' Passes the current totals to a modal f_sumery dialog and copies its values back only when it
    ''' returns OK; on Cancel the form is left as it was.
    ''' </summary>
    Private Sub Button37_Click_2(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim ff As New f_sumery

        ff.fs_total.Text = fs_total.Text
        ' CDbl throws here if f_tax does not hold a number.
        ff.tax.Text = CDbl(f_tax.Text)
        ff.fs_khasm_p.Text = fs_khasm_p.Text
        ff.fs_khasm_c.Text = fs_khasm_c.Text
        ff.fs_safi.Text = fs_safi.Text
        ff.fs_safi_a.Text = fs_safi_a.Text
        ' ff.cash is set again further down from cash.Text, so that later value is the one the
        ' dialog sees.
        ff.cash.Text = fs_madfo.Text
        ff.fs_baki.Text = fs_baki.Text

        ff.f.Text = "re_sale"
        ff.cash.Text = cash.Text
        ff.net.Text = net.Text
        ff.resale.Text = resale.Text
        ff.pcash.Text = pcash.Text
        ff.back.Text = back.Text
        ff.fs_madfo.Text = fs_madfo.Text
        ' The dialog's Button1 and resale are disabled, so resale comes back unchanged unless the
        ' dialog sets it itself.
        ff.Button1.Enabled = False
        ff.resale.Enabled = False
        ff.fs_khasm_c.Focus()
        If ff.ShowDialog = DialogResult.OK Then

            ' TotalAmount and fs_safi_a both take the dialog's net, keeping the unbound copy in
            ' step with the bound field.
            TotalAmount.Text = ff.fs_safi_a.Text
            fs_total.Text = ff.fs_total.Text
            fs_khasm_p.Text = ff.fs_khasm_p.Text
            fs_khasm_c.Text = ff.fs_khasm_c.Text
            fs_safi.Text = ff.fs_safi.Text
            fs_safi_a.Text = ff.fs_safi_a.Text
            fs_madfo.Text = ff.fs_madfo.Text
            fs_baki.Text = ff.fs_baki.Text

            cash.Text = ff.cash.Text
            net.Text = ff.net.Text
            resale.Text = ff.resale.Text
            pcash.Text = ff.pcash.Text
            back.Text = ff.back.Text

        End If
        ' ShowDialog does not dispose the form when it closes, so it is disposed here after its
        ' values have been read.
        ff.Dispose()


    End Sub
    ''' <summary>
    ''' The first payment-method value makes the whole net paid, and the second makes it all
    ''' remaining. For example, with fs_safi 150 the first gives fs_madfo 150 and fs_baki 0, and the
    ''' second gives 0 and 150. Any other value leaves both fields untouched.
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
    ''' sav runs before anything is reset, so the current entry is handled before the fields are
    ''' cleared. The account then falls back to the nakd defaults.
    ''' </summary>
    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click

        sav()
        s_date.EditValue = Date.Today
        s_time.EditValue = Date.Now
        hala.Text = "new"
        hala2.Text = "جديد"
        mandop.Text = ""
        maxid_sales()
        cleartxt2()
        ac_code0.Text = nakd
        ac_name0.Text = nakd_t
        ac_tax.Checked = nakd_tax
        unit_count.Text = 0
        ' The grid is unbound before Rows.Clear, because clearing the rows of a data-bound
        ' DataGridView throws.
        dg.DataSource = Nothing
        dg.DataMember = Nothing
        dg.Rows.Clear()
        unlok_b()

    End Sub
    ''' <summary>
    ''' Maps function keys to toolbar buttons through PerformClick, so each key runs exactly the
    ''' button's handler. Escape closes kind_in rather than this form.
    ''' </summary>
    Private Sub re_sale_KeyDown(ByVal sender As [Object], ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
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
            kind_in.Close()
        End If
        If e.KeyCode = Keys.F2 Then
            But7.PerformClick()
        End If


    End Sub

    ''' <summary>
    ''' On Down, a non-empty code box first runs But7. Focus then moves to the first item of
    ''' kind_in's list; On Error Resume Next makes an empty list pass silently instead of failing.
    ''' </summary>
    Private Sub k_n_nom_KeyDown(ByVal sender As [Object], ByVal e As System.Windows.Forms.KeyEventArgs) Handles k_n_nom.KeyDown

        If e.KeyCode = Keys.Down Then
            If k_n_nom.Text.Length > 0 Then
                But7.PerformClick()
            End If

            On Error Resume Next
            kind_in.Focus()
            kind_in.ListView1.Items(0).Selected = True
            kind_in.ListView1.Items(0).Focused = True
        End If

    End Sub
    Private Sub Button36_Click_2(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MsgBox(k_n_nom0.Text)
        MsgBox(ac_code0.Text)
        MsgBox(k_unit_name0.Text)

        ' Quotes are doubled in all three values so they can sit in the DLast criteria string,
        ' which filters by item code, account and unit name.
        MsgBox(DLast("oto", "sf_sale", "last_sale_for_cust", "sf_k_code='" + Replace(k_n_nom0.Text, "'", "''") + "' and ac_code='" + Replace(ac_code0.Text, "'", "''") + "' and sf_k_unit_name='" + Replace(k_unit_name0.Text, "'", "''") + "'"))
    End Sub
    ''' <summary>
    ''' Needs a selected row, and clicks on the header row or column (index -1) are ignored. On
    ''' Error Resume Next lets any failing step below be skipped rather than stop the handler.
    ''' </summary>
    Private Sub dg_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dg.CellContentClick
        On Error Resume Next
        If dg.SelectedRows.Count > 0 Then

            If e.ColumnIndex = -1 Or e.RowIndex = -1 Then
                Exit Sub
            End If

            kind_prop.Lbl1.Text = dg.SelectedRows(0).Cells("sf_k_name").Value
            kind_prop.serials.Text = Convert.ToString(dg.SelectedRows(0).Cells("serials").Value)
            kind_prop.shohna.Text = Convert.ToString(dg.SelectedRows(0).Cells("shohna").Value)
            kind_prop.wasf.Text = Convert.ToString(dg.SelectedRows(0).Cells("wasf").Value)
            ' The unit cost passed to the dialog is total cost over quantity; for example, sf_cost
            ' 50 and sf_count 5 give 10.
            kind_prop.cost.Text = Val(dg.SelectedRows(0).Cells("sf_cost").Value) / Val(dg.SelectedRows(0).Cells("sf_count").Value)


            ' The dialog opens in edit mode with this form named as its caller. After OK, the mode
            ' it reports decides the target: "new" writes to the grid's last row, "edit" to the
            ' selected row.
            kind_prop.frm.Text = "edit"
            kind_prop.f.Text = "re_sale"
            If kind_prop.ShowDialog = DialogResult.OK Then
                If kind_prop.frm.Text = "new" Then

                    dg.Rows(dg.RowCount - 1).Cells("serials").Value = kind_prop.serials.Text
                    dg.Rows(dg.RowCount - 1).Cells("shohna").Value = kind_prop.shohna.Text
                    dg.Rows(dg.RowCount - 1).Cells("wasf").Value = kind_prop.wasf.Text


                    ' Cost is recomputed only when serials are in use and the returned unit cost
                    ' is a non-zero number. Then sf_cost is unit cost times count, and sf_reph is
                    ' sf_a_total minus sf_cost. For example, unit 10 and count 5 give 50, and with
                    ' an a_total of 80 that leaves 30.
                    If u_use_serial = True AndAlso IsNumeric(kind_prop.cost.Text) AndAlso kind_prop.cost.Text <> 0 Then
                        dg.Rows(dg.RowCount - 1).Cells("sf_cost").Value = Val(kind_prop.cost.Text) * Val(dg.Rows(dg.RowCount - 1).Cells("sf_count").Value)
                        dg.Rows(dg.RowCount - 1).Cells("sf_reph").Value = CDbl(dg.Rows(dg.RowCount - 1).Cells("sf_a_total").Value) - CDbl(dg.Rows(dg.RowCount - 1).Cells("sf_cost").Value)
                    End If
                ElseIf kind_prop.frm.Text = "edit" Then
                    dg.SelectedRows(0).Cells("serials").Value = kind_prop.serials.Text
                    dg.SelectedRows(0).Cells("shohna").Value = kind_prop.shohna.Text
                    dg.SelectedRows(0).Cells("wasf").Value = kind_prop.wasf.Text

                    ' This repeats the same cost rule as the "new" branch, applied to the selected
                    ' row instead of the last one.
                    If u_use_serial = True AndAlso IsNumeric(kind_prop.cost.Text) AndAlso kind_prop.cost.Text <> 0 Then
                        dg.SelectedRows(0).Cells("sf_cost").Value = Val(kind_prop.cost.Text) * Val(dg.SelectedRows(0).Cells("sf_count").Value)
                        dg.SelectedRows(0).Cells("sf_reph").Value = CDbl(dg.SelectedRows(0).Cells("sf_a_total").Value) - CDbl(dg.SelectedRows(0).Cells("sf_cost").Value)
                    End If

                End If
            End If
        Else
            ' Shown when a cell is clicked while no whole row is selected.
            msgbox_f0("اختر صنف للتعديل عليه")
        End If


    End Sub

    Private Sub Button7_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MsgBox(Me.Name)
    End Sub
    ''' <summary>
    ''' Each quick button carries an item code in its Tag, and "0" marks a button with no code
    ''' assigned. A real code is put into k_n_nom and handed to leave_code, as if it had been typed.
    ''' </summary>
    Private Sub btuch1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btuch1.Click
        If btuch1.Tag = "0" Then
            msgbox_f0("لم يتم تعريف رقم باركود لهذا الصنف")
            Exit Sub
        End If
        k_n_nom.Text = btuch1.Tag
        ' Focus goes to the code box before leave_code runs, so whatever leave_code does next
        ' starts from that box.
        k_n_nom.Focus()
        leave_code()
    End Sub

    Private Sub btuch2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btuch2.Click
        If btuch2.Tag = "0" Then
            msgbox_f0("لم يتم تعريف رقم باركود لهذا الصنف")
            Exit Sub
        End If
        k_n_nom.Text = btuch2.Tag
        k_n_nom.Focus()
        leave_code()
    End Sub

    Private Sub btuch3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btuch3.Click
        If btuch3.Tag = "0" Then
            msgbox_f0("لم يتم تعريف رقم باركود لهذا الصنف")
            Exit Sub
        End If
        k_n_nom.Text = btuch3.Tag
        k_n_nom.Focus()
        leave_code()
    End Sub

    Private Sub btuch4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btuch4.Click
        If btuch4.Tag = "0" Then
            msgbox_f0("لم يتم تعريف رقم باركود لهذا الصنف")
            Exit Sub
        End If
        k_n_nom.Text = btuch4.Tag
        k_n_nom.Focus()
        leave_code()
    End Sub

    Private Sub btuch5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btuch5.Click
        If btuch5.Tag = "0" Then
            msgbox_f0("لم يتم تعريف رقم باركود لهذا الصنف")
            Exit Sub
        End If
        k_n_nom.Text = btuch5.Tag
        k_n_nom.Focus()
        leave_code()
    End Sub

    Private Sub btuch6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btuch6.Click
        If btuch6.Tag = "0" Then
            msgbox_f0("لم يتم تعريف رقم باركود لهذا الصنف")
            Exit Sub
        End If
        k_n_nom.Text = btuch6.Tag
        k_n_nom.Focus()
        leave_code()
    End Sub

    Private Sub btuch7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btuch7.Click
        If btuch7.Tag = "0" Then
            msgbox_f0("لم يتم تعريف رقم باركود لهذا الصنف")
            Exit Sub
        End If
        k_n_nom.Text = btuch7.Tag
        k_n_nom.Focus()
        leave_code()
    End Sub

    Private Sub btuch8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btuch8.Click
        If btuch8.Tag = "0" Then
            msgbox_f0("لم يتم تعريف رقم باركود لهذا الصنف")
            Exit Sub
        End If
        k_n_nom.Text = btuch8.Tag
        k_n_nom.Focus()
        leave_code()
    End Sub

    Private Sub btuch9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btuch9.Click
        If btuch9.Tag = "0" Then
            msgbox_f0("لم يتم تعريف رقم باركود لهذا الصنف")
            Exit Sub
        End If
        k_n_nom.Text = btuch9.Tag
        k_n_nom.Focus()
        leave_code()
    End Sub

    Private Sub btuch10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btuch10.Click
        If btuch10.Tag = "0" Then
            msgbox_f0("لم يتم تعريف رقم باركود لهذا الصنف")
            Exit Sub
        End If
        k_n_nom.Text = btuch10.Tag
        k_n_nom.Focus()
        leave_code()
    End Sub

    Private Sub btuch11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btuch11.Click
        If btuch11.Tag = "0" Then
            msgbox_f0("لم يتم تعريف رقم باركود لهذا الصنف")
            Exit Sub
        End If
        k_n_nom.Text = btuch11.Tag
        k_n_nom.Focus()
        leave_code()
    End Sub

    Private Sub btuch12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btuch12.Click
        If btuch12.Tag = "0" Then
            msgbox_f0("لم يتم تعريف رقم باركود لهذا الصنف")
            Exit Sub
        End If
        k_n_nom.Text = btuch12.Tag
        k_n_nom.Focus()
        leave_code()
    End Sub

    Private Sub btuch13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btuch13.Click
        If btuch13.Tag = "0" Then
            msgbox_f0("لم يتم تعريف رقم باركود لهذا الصنف")
            Exit Sub
        End If
        k_n_nom.Text = btuch13.Tag
        k_n_nom.Focus()
        leave_code()
    End Sub

    Private Sub btuch14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btuch14.Click
        If btuch14.Tag = "0" Then
            msgbox_f0("لم يتم تعريف رقم باركود لهذا الصنف")
            Exit Sub
        End If
        k_n_nom.Text = btuch14.Tag
        k_n_nom.Focus()
        leave_code()
    End Sub

    Private Sub btuch15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btuch15.Click
        If btuch15.Tag = "0" Then
            msgbox_f0("لم يتم تعريف رقم باركود لهذا الصنف")
            Exit Sub
        End If
        k_n_nom.Text = btuch15.Tag
        k_n_nom.Focus()
        leave_code()
    End Sub

    Private Sub btuch16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btuch16.Click
        If btuch16.Tag = "0" Then
            msgbox_f0("لم يتم تعريف رقم باركود لهذا الصنف")
            Exit Sub
        End If
        k_n_nom.Text = btuch16.Tag
        k_n_nom.Focus()
        leave_code()
    End Sub

    Private Sub btuch17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btuch17.Click
        If btuch17.Tag = "0" Then
            msgbox_f0("لم يتم تعريف رقم باركود لهذا الصنف")
            Exit Sub
        End If
        k_n_nom.Text = btuch17.Tag
        k_n_nom.Focus()
        leave_code()
    End Sub

    Private Sub btuch18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btuch18.Click
        If btuch18.Tag = "0" Then
            msgbox_f0("لم يتم تعريف رقم باركود لهذا الصنف")
            Exit Sub
        End If
        k_n_nom.Text = btuch18.Tag
        k_n_nom.Focus()
        leave_code()
    End Sub

    Private Sub btuch19_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btuch19.Click
        If btuch19.Tag = "0" Then
            msgbox_f0("لم يتم تعريف رقم باركود لهذا الصنف")
            Exit Sub
        End If
        k_n_nom.Text = btuch19.Tag
        k_n_nom.Focus()
        leave_code()
    End Sub

    ''' <summary>
    ''' This is the twentieth of the identical quick-button handlers; each button needs its own copy
    ''' with its own Handles clause.
    ''' </summary>
    Private Sub btuch20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btuch20.Click
        If btuch20.Tag = "0" Then
            msgbox_f0("لم يتم تعريف رقم باركود لهذا الصنف")
            Exit Sub
        End If
        k_n_nom.Text = btuch20.Tag
        k_n_nom.Focus()
        leave_code()
    End Sub

End Class
