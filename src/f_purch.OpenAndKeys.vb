' Loads a purchase invoice's header and line items into the form, saves edited line rows back to
' the database, and routes function keys and shortcut buttons to the form's actions.
' t_Open_f_purch binds the header controls to a freshly filled DataSet keyed by id_ky.Text, then
' fills the shared DSet2 with the line rows and binds the grid dg to it. The save handler reads
' DSet2's pending changes, so DSet2 must stay the same instance the grid is bound to. Items are
' entered through k_n_nom: the btuch buttons copy their Tag into it and call leave_code, while
' But7 opens the kind_in picker placed under it. The summary dialog copies totals out to f_sumery
' and copies them back only when it closes with OK.
Imports DevExpress.XtraPrinting.Drawing
Imports DevExpress.XtraPrinting
Imports System.Drawing.Printing
Imports System.Drawing.Text
Imports System.Windows.Forms
Imports System.Management
Imports System.Drawing.Printing.PrinterSettings
Imports System.Data.SqlClient
Partial Public Class f_purch
    Inherits System.Windows.Forms.Form

    Sub t_Open_f_purch()
        Try
            Dim DS As New DataSet
            ' Conn is not opened for this adapter; Fill opens a closed connection itself and
            ' closes it again afterwards.
            Dim DA As New SqlDataAdapter(SQLstr_f_purch, Conn)
            DA.SelectCommand.Parameters.AddWithValue("@id_ky", id_ky.Text)
            DS.Clear()
            DA.Fill(DS, "f_slae")
            ' Every binding uses the DataSet with a "table.column" path, so all header controls
            ' share one currency manager for f_slae and show the same current row.
            oto.DataBindings.Add("Text", DS, "f_slae.oto")
            fs_code.DataBindings.Add("text", DS, "f_slae.fs_code")
            s_date.DataBindings.Add("EditValue", DS, "f_slae.fs_date")
            s_time.DataBindings.Add("EditValue", DS, "f_slae.fs_time")
            box_name.DataBindings.Add("text", DS, "f_slae.box_name")
            stor_name.DataBindings.Add("Text", DS, "f_slae.stor_name")
            mandop.DataBindings.Add("Text", DS, "f_slae.mandop")
            fs_ref.DataBindings.Add("Text", DS, "f_slae.fs_ref")
            ac_code0.DataBindings.Add("Text", DS, "f_slae.ac_code")
            ac_name0.DataBindings.Add("Text", DS, "f_slae.ac_name")
            fs_pmethod.DataBindings.Add("EditValue", DS, "f_slae.fs_pmethod")
            fs_total.DataBindings.Add("Text", DS, "f_slae.fs_total")
            fs_khasm_p.DataBindings.Add("Text", DS, "f_slae.fs_khasm_p")
            fs_khasm_c.DataBindings.Add("Text", DS, "f_slae.fs_khasm_c")
            fs_safi.DataBindings.Add("Text", DS, "f_slae.fs_safi")
            f_tax.DataBindings.Add("Text", DS, "f_slae.f_tax")
            fs_safi_a.DataBindings.Add("Text", DS, "f_slae.fs_safi_a")
            fs_madfo.DataBindings.Add("Text", DS, "f_slae.fs_madfo")
            fs_baki.DataBindings.Add("Text", DS, "f_slae.fs_baki")
            fs_tak.DataBindings.Add("Text", DS, "f_slae.fs_tak")
            fs_reph.DataBindings.Add("Text", DS, "f_slae.fs_reph")
            fs_memo.DataBindings.Add("Text", DS, "f_slae.fs_memo")
            user_add.DataBindings.Add("Text", DS, "f_slae.user_add")
            date_add.DataBindings.Add("Text", DS, "f_slae.date_add")
            user_mod.DataBindings.Add("Text", DS, "f_slae.user_mod")
            date_mod.DataBindings.Add("Text", DS, "f_slae.date_mod")
            cash.DataBindings.Add("Text", DS, "f_slae.cash")
            net.DataBindings.Add("Text", DS, "f_slae.net")
            resale.DataBindings.Add("Text", DS, "f_slae.resale")
            pcash.DataBindings.Add("Text", DS, "f_slae.pcash")
            back.DataBindings.Add("Text", DS, "f_slae.back")
            f_hala.DataBindings.Add("Text", DS, "f_slae.f_hala")
            ' id_ky is bound last, so its Text becomes the loaded id_ky column value, and the line
            ' query below reads that value.
            id_ky.DataBindings.Add("Text", DS, "f_slae.id_ky")

            ' Runs after the bindings so that ac_code0.Text already holds the loaded account code.
            ' Single quotes are doubled so a code containing an apostrophe stays inside the SQL
            ' literal. The account's tax value then sets the checkbox.
            ac_tax.Checked = DLookup("tax", "acounts", "ac_code ='" & Replace(ac_code0.Text, "'", "''") & "'")
            ' Copied after binding, so TotalAmount starts equal to the loaded fs_safi_a.
            TotalAmount.Text = fs_safi_a.Text
        Catch ex As SqlException
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SQL Error")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "General Error")
        End Try
        Try
            ' Removes rows left in the grid while it was unbound, as after a new invoice, before
            ' it is bound to DSet2 again.
            dg.Rows.Clear()
            ' Fill leaves an already open connection open, so Conn is closed after Fill and again
            ' in Finally; calling Close on a closed connection does nothing.
            Conn.Open()
            Dim DA2 As New SqlDataAdapter(SQLstr_sub_purch, Conn)
            DA2.SelectCommand.Parameters.AddWithValue("@id_ky", id_ky.Text)
            ' Fill adds to the rows already held, so those of an invoice opened before are cleared.
            DSet2.Clear()
            DA2.Fill(DSet2, "sub_purch")
            Conn.Close()
            ' With automatic columns off, only the designer's columns appear, each mapped to a
            ' sub_purch field by index. The mapping is done before the DataSource assignment below
            ' so the binding picks up these names. Column 0 gets no field because the loop at the
            ' end writes sequence numbers into it.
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
            ' These columns are mapped by name; grid column id_ky1 shows the id_ky field.
            dg.Columns("id_ky1").DataPropertyName = "id_ky"
            dg.Columns("new_sale").DataPropertyName = "new_sale"
            dg.Columns("dev").DataPropertyName = "dev"
            dg.Columns("up_d").DataPropertyName = "up_d"
            dg.DataSource = DSet2
            dg.DataMember = "sub_purch"
        Catch ex As SqlException
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SQL Error")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "General Error")
        Finally
            Conn.Close()
        End Try
        ' Runs after the Try block whatever its outcome, summing column 5 (sf_count) of whatever
        ' rows the grid holds. Val turns gerTotal's result into a number before it is shown.
        unit_count.Text = Val(gerTotal(dg, 5))
        ' Add Sequence Numbers
        For counter As Integer = 0 To dg.RowCount - 1 Step 1
            ' Row index counter gets counter + 1, so a grid with 3 rows shows 1, 2 and 3.
            dg.Rows(counter).Cells(0).Value = counter + 1
        Next
    End Sub
    ''' <summary>
    ''' Writes grid edits in DSet2 back through an adapter built on the same line SELECT;
    ''' SqlCommandBuilder derives the INSERT, UPDATE and DELETE commands from that query.
    ''' </summary>
    Private Sub Button36_Click_1(sender As Object, e As EventArgs)
        Dim ds5 As New DataSet, dschange As New DataSet
        Dim da5 As New SqlDataAdapter(SQLstr_sub_purch, Conn)
        Dim reader As New SqlCommandBuilder(da5)
        ' Commits the row still being edited in the grid into DSet2, so that HasChanges counts it.
        Me.BindingContext(DSet2, "sub_purch").EndCurrentEdit()
        If DSet2.HasChanges = True Then
            ' Works on a copy of the changes, split by row state, so modified rows go to the
            ' database first, then added rows, then deleted rows.
            ds5 = DSet2.GetChanges()

            dschange = ds5.GetChanges(DataRowState.Modified)
            If dschange IsNot Nothing Then
                da5.Update(dschange.Tables(0))
            End If


            dschange = ds5.GetChanges(DataRowState.Added)
            If dschange IsNot Nothing Then
                da5.Update(dschange.Tables(0))
            End If


            dschange = ds5.GetChanges(DataRowState.Deleted)
            If dschange IsNot Nothing Then
                da5.Update(dschange.Tables(0))
            End If
            ' Updating the copies does not reset the row states in DSet2 itself; AcceptChanges
            ' does that here, so the next save does not send the same rows again.
            DSet2.AcceptChanges()
        End If
        ' Shown whether or not there were any changes to save.
        MsgBox("تم الحفظ بنجاح..", vbInformation)


    End Sub

    ''' <summary>
    ''' Opens the f_sumery dialog seeded with this invoice's totals and takes its values back only
    ''' when it returns OK.
    ''' </summary>
    Private Sub Button37_Click_2(sender As Object, e As EventArgs)
        Dim sumery As New f_sumery
        sumery.fs_total.Text = fs_total.Text
        ' CDbl requires f_tax.Text to hold a number.
        sumery.tax.Text = CDbl(f_tax.Text)
        sumery.fs_khasm_p.Text = fs_khasm_p.Text
        sumery.fs_khasm_c.Text = fs_khasm_c.Text
        sumery.fs_safi.Text = fs_safi.Text
        sumery.fs_safi_a.Text = fs_safi_a.Text
        sumery.cash.Text = fs_madfo.Text
        sumery.fs_baki.Text = fs_baki.Text
        sumery.f.Text = "f_purch"
        ' This replaces the fs_madfo value given to sumery.cash above, so the dialog's cash field
        ' starts with this form's cash.Text.
        sumery.cash.Text = cash.Text
        sumery.net.Text = net.Text
        sumery.resale.Text = resale.Text
        sumery.pcash.Text = pcash.Text
        sumery.back.Text = back.Text
        sumery.fs_madfo.Text = fs_madfo.Text
        sumery.fs_khasm_c.Focus()
        ' On any result other than OK, the form's totals stay as they were.
        If sumery.ShowDialog = DialogResult.OK Then
            TotalAmount.Text = sumery.fs_safi_a.Text
            fs_total.Text = sumery.fs_total.Text
            fs_khasm_p.Text = sumery.fs_khasm_p.Text
            fs_khasm_c.Text = sumery.fs_khasm_c.Text
            fs_safi.Text = sumery.fs_safi.Text
            fs_safi_a.Text = sumery.fs_safi_a.Text
            fs_madfo.Text = sumery.fs_madfo.Text
            fs_baki.Text = sumery.fs_baki.Text
            cash.Text = sumery.cash.Text
            net.Text = sumery.net.Text
            resale.Text = sumery.resale.Text
            pcash.Text = sumery.pcash.Text
            back.Text = sumery.back.Text
        End If
        ' A form shown with ShowDialog is not disposed when it closes, so it is released here.
        sumery.Dispose()
    End Sub


    ''' <summary>
    ''' For the first payment-method value the whole fs_safi counts as paid and nothing remains due;
    ''' for the second nothing is paid and fs_safi remains due. With fs_safi = 250, the first gives
    ''' fs_madfo 250 and fs_baki 0, and the second gives fs_madfo 0 and fs_baki 250. Any other value
    ''' leaves both fields unchanged.
    ''' </summary>
    Private Sub fs_pmethod_SelectedIndexChanged(sender As Object, e As EventArgs) Handles fs_pmethod.SelectedIndexChanged
        If fs_pmethod.EditValue = "نقدي" Then
            fs_madfo.Text = fs_safi.Text
            fs_baki.Text = 0
        ElseIf fs_pmethod.EditValue = "آجل" Then
            fs_madfo.Text = 0
            fs_baki.Text = fs_safi.Text

        End If
    End Sub

    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        ' Called before anything is reset, so the current invoice's field values are still in
        ' place while sav runs.
        sav()
        s_date.EditValue = Date.Today
        s_time.EditValue = Date.Now
        hala.Text = "new"
        hala2.Text = "جديد"
        hala.Text = "new"
        mandop.Text = ""
        ' A new invoice starts on the default account held in nakd_purch, nakd_purch_t and
        ' nakd_purch_tax.
        ac_code0.Text = nakd_purch
        ac_name0.Text = nakd_purch_t
        ac_tax.Checked = nakd_purch_tax
        maxid_sales()
        cleartxt2()
        unit_count.Text = 0
        ' The grid is unbound first because Rows.Clear is not allowed while a DataGridView is
        ' bound to a data source.
        dg.DataSource = Nothing
        dg.DataMember = Nothing
        dg.Rows.Clear()
        unlok_b()

    End Sub

    ''' <summary>
    ''' The form receives keys typed in child controls only when KeyPreview is on.
    ''' </summary>
    Private Sub f_purch_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Me.KeyDown

        ' Each shortcut fires its button through PerformClick, so the same handler runs as for a
        ' mouse click. Each event carries one KeyCode, so at most one of these branches matches.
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
        If e.KeyCode = Keys.F12 Then 'F12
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
            ' Escape closes the kind_in picker rather than this form.
            kind_in.Close()

        End If
        If e.KeyCode = Keys.F2 Then
            But7.PerformClick()
        End If
    End Sub

    ''' <summary>
    ''' Down arrow opens the picker when k_n_nom has text, then moves focus into the picker's list
    ''' and selects its first item.
    ''' </summary>
    Private Sub k_n_nom_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles k_n_nom.KeyDown
        If e.KeyCode = Keys.Down Then
            If k_n_nom.Text.Length > 0 Then
                But7.PerformClick()
            End If

            ' An empty list has no Items(0); On Error Resume Next lets the handler finish instead
            ' of raising that error.
            On Error Resume Next
            kind_in.Focus()
            kind_in.ListView1.Items(0).Selected = True
            kind_in.ListView1.Items(0).Focused = True
        End If

    End Sub

    Private Sub Button36_Click_2(sender As Object, e As EventArgs)
        MsgBox(k_n_nom0.Text)
        MsgBox(ac_code0.Text)
        MsgBox(k_unit_name0.Text)
        ' Shows the three lookup values first, then what DLast returns for that item code, account
        ' and unit. Each value has its single quotes doubled before it is placed in the criteria.
        MsgBox(DLast("oto", "sf_sale", "last_sale_for_cust", "sf_k_code='" & Replace(k_n_nom0.Text, "'", "''") & "' and ac_code='" & Replace(ac_code0.Text, "'", "''") & "' and sf_k_unit_name='" & Replace(k_unit_name0.Text, "'", "''") & "'"))
    End Sub

    ''' <summary>
    ''' Opens kind_prop in edit mode with the selected row's name, serials, shohna, wasf and cost.
    ''' On Error Resume Next skips any line that fails, for example when no row is selected, so the
    ''' dialog still opens with whatever fields were filled.
    ''' </summary>
    Private Sub dg_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles dg.CellContentClick
        On Error Resume Next
        kind_prop.Lbl1.Text = dg.SelectedRows(0).Cells("sf_k_name").Value
        kind_prop.serials.Text = Convert.ToString(dg.SelectedRows(0).Cells("serials").Value)
        kind_prop.shohna.Text = Convert.ToString(dg.SelectedRows(0).Cells("shohna").Value)
        kind_prop.wasf.Text = Convert.ToString(dg.SelectedRows(0).Cells("wasf").Value)
        kind_prop.cost.Text = dg.SelectedRows(0).Cells("sf_cost").Value
        kind_prop.frm.Text = "edit"
        kind_prop.f.Text = "f_purch"
        If kind_prop.ShowDialog = DialogResult.OK Then

            ' The dialog may return with frm set to "new"; its values then go to the grid's last
            ' row rather than to the selected row.
            If kind_prop.frm.Text = "new" Then

                dg.Rows(dg.RowCount - 1).Cells("serials").Value = kind_prop.serials.Text
                dg.Rows(dg.RowCount - 1).Cells("shohna").Value = kind_prop.shohna.Text
                dg.Rows(dg.RowCount - 1).Cells("wasf").Value = kind_prop.wasf.Text
            ElseIf kind_prop.frm.Text = "edit" Then
                dg.SelectedRows(0).Cells("serials").Value = kind_prop.serials.Text
                dg.SelectedRows(0).Cells("shohna").Value = kind_prop.shohna.Text
                dg.SelectedRows(0).Cells("wasf").Value = kind_prop.wasf.Text
            End If
        End If

    End Sub

    Private Sub Button7_Click_1(sender As Object, e As EventArgs)
        MsgBox(Me.Name)
    End Sub

    ''' <summary>
    ''' A Tag of "0" marks a button with no barcode assigned. Otherwise the Tag is placed in
    ''' k_n_nom, focus moves there, and leave_code handles the code as if it had been typed. The
    ''' btuch buttons that follow repeat this pattern, each with its own Tag.
    ''' </summary>
    Private Sub btuch1_Click(sender As Object, e As EventArgs) Handles btuch1.Click
        If btuch1.Tag = "0" Then
            msgbox_f0("لم يتم تعريف رقم باركود لهذا الصنف")
        Else
            k_n_nom.Text = btuch1.Tag
            k_n_nom.Focus()
            leave_code()
        End If
    End Sub

    Private Sub btuch2_Click(sender As Object, e As EventArgs) Handles btuch2.Click
        If btuch2.Tag = "0" Then
            msgbox_f0("لم يتم تعريف رقم باركود لهذا الصنف")
        Else
            k_n_nom.Text = btuch2.Tag
            k_n_nom.Focus()
            leave_code()
        End If
    End Sub

    Private Sub btuch3_Click(sender As Object, e As EventArgs) Handles btuch3.Click
        If btuch3.Tag = "0" Then
            msgbox_f0("لم يتم تعريف رقم باركود لهذا الصنف")
        Else
            k_n_nom.Text = btuch3.Tag
            k_n_nom.Focus()
            leave_code()
        End If
    End Sub

    Private Sub btuch4_Click(sender As Object, e As EventArgs) Handles btuch4.Click
        If btuch4.Tag = "0" Then
            msgbox_f0("لم يتم تعريف رقم باركود لهذا الصنف")
        Else
            k_n_nom.Text = btuch4.Tag
            k_n_nom.Focus()
            leave_code()
        End If
    End Sub

    Private Sub btuch5_Click(sender As Object, e As EventArgs) Handles btuch5.Click
        If btuch5.Tag = "0" Then
            msgbox_f0("لم يتم تعريف رقم باركود لهذا الصنف")
        Else
            k_n_nom.Text = btuch5.Tag
            k_n_nom.Focus()
            leave_code()
        End If
    End Sub

    Private Sub btuch6_Click(sender As Object, e As EventArgs) Handles btuch6.Click
        If btuch6.Tag = "0" Then
            msgbox_f0("لم يتم تعريف رقم باركود لهذا الصنف")
        Else
            k_n_nom.Text = btuch6.Tag
            k_n_nom.Focus()
            leave_code()
        End If
    End Sub

    Private Sub btuch7_Click(sender As Object, e As EventArgs) Handles btuch7.Click
        If btuch7.Tag = "0" Then
            msgbox_f0("لم يتم تعريف رقم باركود لهذا الصنف")
        Else
            k_n_nom.Text = btuch7.Tag
            k_n_nom.Focus()
            leave_code()
        End If
    End Sub

    Private Sub btuch8_Click(sender As Object, e As EventArgs) Handles btuch8.Click
        If btuch8.Tag = "0" Then
            msgbox_f0("لم يتم تعريف رقم باركود لهذا الصنف")
        Else
            k_n_nom.Text = btuch8.Tag
            k_n_nom.Focus()
            leave_code()
        End If
    End Sub

    Private Sub btuch9_Click(sender As Object, e As EventArgs) Handles btuch9.Click
        If btuch9.Tag = "0" Then
            msgbox_f0("لم يتم تعريف رقم باركود لهذا الصنف")
        Else
            k_n_nom.Text = btuch9.Tag
            k_n_nom.Focus()
            leave_code()
        End If
    End Sub

    Private Sub btuch10_Click(sender As Object, e As EventArgs) Handles btuch10.Click
        If btuch10.Tag = "0" Then
            msgbox_f0("لم يتم تعريف رقم باركود لهذا الصنف")
        Else
            k_n_nom.Text = btuch10.Tag
            k_n_nom.Focus()
            leave_code()
        End If
    End Sub

    Private Sub btuch11_Click(sender As Object, e As EventArgs) Handles btuch11.Click
        If btuch11.Tag = "0" Then
            msgbox_f0("لم يتم تعريف رقم باركود لهذا الصنف")
        Else
            k_n_nom.Text = btuch11.Tag
            k_n_nom.Focus()
            leave_code()
        End If
    End Sub

    Private Sub btuch12_Click(sender As Object, e As EventArgs) Handles btuch12.Click
        If btuch12.Tag = "0" Then
            msgbox_f0("لم يتم تعريف رقم باركود لهذا الصنف")
        Else
            k_n_nom.Text = btuch12.Tag
            k_n_nom.Focus()
            leave_code()
        End If
    End Sub

    Private Sub btuch13_Click(sender As Object, e As EventArgs) Handles btuch13.Click
        If btuch13.Tag = "0" Then
            msgbox_f0("لم يتم تعريف رقم باركود لهذا الصنف")
        Else
            k_n_nom.Text = btuch13.Tag
            k_n_nom.Focus()
            leave_code()
        End If
    End Sub

    Private Sub btuch14_Click(sender As Object, e As EventArgs) Handles btuch14.Click
        If btuch14.Tag = "0" Then
            msgbox_f0("لم يتم تعريف رقم باركود لهذا الصنف")
        Else
            k_n_nom.Text = btuch14.Tag
            k_n_nom.Focus()
            leave_code()
        End If
    End Sub

    Private Sub btuch15_Click(sender As Object, e As EventArgs) Handles btuch15.Click
        If btuch15.Tag = "0" Then
            msgbox_f0("لم يتم تعريف رقم باركود لهذا الصنف")
        Else
            k_n_nom.Text = btuch15.Tag
            k_n_nom.Focus()
            leave_code()
        End If
    End Sub

    Private Sub btuch16_Click(sender As Object, e As EventArgs) Handles btuch16.Click
        If btuch16.Tag = "0" Then
            msgbox_f0("لم يتم تعريف رقم باركود لهذا الصنف")
        Else
            k_n_nom.Text = btuch16.Tag
            k_n_nom.Focus()
            leave_code()
        End If
    End Sub

    Private Sub btuch17_Click(sender As Object, e As EventArgs) Handles btuch17.Click
        If btuch17.Tag = "0" Then
            msgbox_f0("لم يتم تعريف رقم باركود لهذا الصنف")
        Else
            k_n_nom.Text = btuch17.Tag
            k_n_nom.Focus()
            leave_code()
        End If
    End Sub

    Private Sub btuch18_Click(sender As Object, e As EventArgs) Handles btuch18.Click
        If btuch18.Tag = "0" Then
            msgbox_f0("لم يتم تعريف رقم باركود لهذا الصنف")
        Else
            k_n_nom.Text = btuch18.Tag
            k_n_nom.Focus()
            leave_code()
        End If
    End Sub

    Private Sub btuch19_Click(sender As Object, e As EventArgs) Handles btuch19.Click
        If btuch19.Tag = "0" Then
            msgbox_f0("لم يتم تعريف رقم باركود لهذا الصنف")
        Else
            k_n_nom.Text = btuch19.Tag
            k_n_nom.Focus()
            leave_code()
        End If
    End Sub

    ''' <summary>
    ''' Same pattern as btuch1, using btuch20's Tag.
    ''' </summary>
    Private Sub btuch20_Click(sender As Object, e As EventArgs) Handles btuch20.Click
        If btuch20.Tag = "0" Then
            msgbox_f0("لم يتم تعريف رقم باركود لهذا الصنف")
        Else
            k_n_nom.Text = btuch20.Tag

            k_n_nom.Focus()
            leave_code()
        End If
    End Sub

    ''' <summary>
    ''' Aligns the picker's right edge with k_n_nom's right edge and places its top three field
    ''' heights plus 5 pixels below k_n_nom's top. With k_n_nom at Left 400, Width 200, Top 50,
    ''' Height 20 and a picker 300 wide, this gives Left 300 and Top 115. s1, stor_name0 and f are
    ''' set before fill_all_kinds runs.
    ''' </summary>
    Private Sub CheckButton1_CheckedChanged_2(sender As Object, e As EventArgs)
        kind_in.Left = k_n_nom.Left + k_n_nom.Width - kind_in.Width
        kind_in.Top = k_n_nom.Top + 3 * k_n_nom.Height + 5
        kind_in.s1.Text = k_n_nom.Text
        kind_in.stor_name0.Text = stor_name.Text
        kind_in.f.Text = "f_purch"
        kind_in.fill_all_kinds()
        ' Show is not modal, so focus returns to k_n_nom and typing can continue while the picker
        ' stays open.
        kind_in.Show()
        k_n_nom.Focus()

    End Sub

    Private Sub Button7_Click_2(sender As Object, e As EventArgs)
        print_invoice()
    End Sub

    ''' <summary>
    ''' Same placement and filling of kind_in as CheckButton1, reached here by the button and by F2.
    ''' </summary>
    Private Sub But7_Click(sender As Object, e As EventArgs) Handles But7.Click
        kind_in.Left = k_n_nom.Left + k_n_nom.Width - kind_in.Width
        kind_in.Top = k_n_nom.Top + 3 * k_n_nom.Height + 5
        kind_in.s1.Text = k_n_nom.Text
        kind_in.stor_name0.Text = stor_name.Text
        kind_in.f.Text = "f_purch"
        kind_in.fill_all_kinds()
        kind_in.Show()
        k_n_nom.Focus()
    End Sub

    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        ' c_print is set before either print routine is called.
        c_print = u_print_count
        ' The first purch_kind value selects print_invoice and the value containing a4 selects
        ' print_invoice2; any other value prints nothing.
        If purch_kind = "ورقة رول" Then
            print_invoice()
        ElseIf purch_kind = "ورقة كاملة a4" Then
            print_invoice2()
        End If

    End Sub

    Private Sub Button7_Click_3(sender As Object, e As EventArgs)
        user21.uu.Text = My.Settings.user_in
        uu_ss = My.Settings.user_in
        ' The user name has its single quotes doubled inside the literal. The query string is
        ' assigned before t_Open_user21 is called.
        SQLstr_users2 = "SELECT * FROM users WHERE U_username='" & Replace(My.Settings.user_in, "'", "''") & "'"
        user21.Show()
        user21.t_Open_user21()

    End Sub


End Class
