' Loads one sales record and its line items into the ard form, lets the user edit and save them,
' and also handles payment, printing and keyboard shortcuts. t_Open_ard fills the header table
' "f_slae" by id_ky and binds each header column to a control. It then fills "sub_ard" with the
' line items and shows them in grid dg. Button36_Click_1 writes the grid's changes back through
' the class-level DSet2, so it depends on t_Open_ard having filled "sub_ard" first. The
' item-picker form kind_in, the barcode buttons and the totals dialog f_sumery all feed values
' into the same header controls and the grid.
Imports System
Imports System.Data
Imports System.Data.Sql
Imports System.Data.SqlClient
Partial Public Class ard
    Inherits System.Windows.Forms.Form

    Sub t_Open_ard()

        Try
            Dim DSet2 As New DataSet
            ' The record key comes from id_ky.Text as a parameter, so its value is never spliced
            ' into the query text. Fill opens and closes Conn by itself when the connection is
            ' closed.
            Dim DT_s_rec As New SqlDataAdapter(SQLstr_ard, Conn)
            DT_s_rec.SelectCommand.Parameters.AddWithValue("@id_ky", id_ky.Text)
            DSet2.Clear()
            ' Every binding below uses the path "f_slae.column", so this table name and those
            ' paths must match.
            DT_s_rec.Fill(DSet2, "f_slae")
            ' Each binding follows the current row of f_slae. If the query returns no row, the
            ' controls are left without a value.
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
            ' The hagz column is bound to Checked rather than Text, so it is read as a true/false
            ' value.
            hagz.DataBindings.Add("Checked", DSet2, "f_slae.hagz")
            ' id_ky is itself bound, so after loading it shows the key stored in the row rather
            ' than what was typed.
            id_ky.DataBindings.Add("Text", DSet2, "f_slae.id_ky")
            ' The binding has already pushed the row's fs_safi_a into its control, so this copy
            ' takes the loaded value.
            TotalAmount.Text = fs_safi_a.Text

        Catch myerror As SqlException
            ' Errors are only shown to the user. Execution then goes on to load the line items
            ' anyway.
            MsgBox(myerror.Message, MsgBoxStyle.Critical, "SQL Error")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "General Error")
        End Try
        Try
            ' The grid is cleared before rebinding, so rows from an earlier record are removed.
            dg.Rows.Clear()
            Conn.Open()

            ' Line items use the same @id_ky parameter as the header, so they belong to the record
            ' just loaded.
            Dim DT_sub_fs_sale As New SqlDataAdapter(SQLstr_sub_ard, Conn)
            DT_sub_fs_sale.SelectCommand.Parameters.AddWithValue("@id_ky", id_ky.Text)
            DT_sub_fs_sale.Fill(DSet2, "sub_ard")
            Conn.Close()
            ' Columns come from the designer and are mapped by position. If designer columns are
            ' inserted or reordered, values land in the wrong columns. Columns 0, 19 and 20 get no
            ' data field here.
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
            ' This column is looked up by name rather than index, so it keeps its mapping if
            ' positions change.
            dg.Columns("id_ky1").DataPropertyName = "id_ky"
            ' The data fields are assigned before DataSource, so binding uses the mapping above.
            dg.DataSource = DSet2
            dg.DataMember = "sub_ard"
        Catch myerror2 As SqlException
            MsgBox(myerror2.Message, MsgBoxStyle.Critical, "SQL Error")
        Catch ex2 As Exception
            MsgBox(ex2.Message, MsgBoxStyle.Critical, "General Error")
        Finally
            ' Close runs on both success and failure. Calling it again after the explicit close
            ' above has no further effect.
            Conn.Close()
        End Try

        ' Column 5 is bound to sf_count above. Val turns whatever gerTotal returns into a number,
        ' giving 0 for non-numeric text.
        unit_count.Text = Val(gerTotal(dg, 5))
        ' Column 0 is unbound, so it is filled here with 1-based row numbers: three rows get 1, 2
        ' and 3.
        For i As Integer = 0 To dg.RowCount - 1
            dg.Rows(i).Cells(0).Value = i + 1
        Next
    End Sub

    Private Sub Button36_Click_1(sender As Object, e As EventArgs)
        Dim DSet3 As New DataSet
        Dim DSet4 As New DataSet
        ' The adapter is built on the same select as the load. This lets SqlCommandBuilder derive
        ' the insert, update and delete commands from it.
        Dim DT_sub_fs_sale2 As New SqlDataAdapter(SQLstr_sub_ard, Conn)
        DT_sub_fs_sale2.SelectCommand.Parameters.AddWithValue("@id_ky", id_ky.Text)


        Dim cmdBuilder3 As New SqlCommandBuilder(DT_sub_fs_sale2)
        ' EndCurrentEdit commits a cell edit still in progress. Without it, that edit would not
        ' count in HasChanges.
        Me.BindingContext(DSet2, "sub_ard").EndCurrentEdit()

        ' Now check if there are changes. If yes then post the updated DataSet
        ' to the database:
        If DSet2.HasChanges Then

            ' Changes are applied in groups: modified rows first, then added, then deleted.
            ' GetChanges returns Nothing when no row is in that state, hence each check.
            DSet3 = DSet2.GetChanges()
            DSet4 = DSet3.GetChanges(DataRowState.Modified)
            If Not DSet4 Is Nothing Then
                DT_sub_fs_sale2.Update(DSet4.Tables(0))
            End If
            DSet4 = DSet3.GetChanges(DataRowState.Added)
            If Not DSet4 Is Nothing Then
                DT_sub_fs_sale2.Update(DSet4.Tables(0))
            End If

            DSet4 = DSet3.GetChanges(DataRowState.Deleted)
            If Not DSet4 Is Nothing Then
                DT_sub_fs_sale2.Update(DSet4.Tables(0))
            End If
            ' AcceptChanges marks every row unchanged, so the same edits are not sent again on the
            ' next save.
            DSet2.AcceptChanges()


        End If
        ' The message appears whether or not anything changed.
        MsgBox("تم الحفظ بنجاح..", MsgBoxStyle.Information)
    End Sub

    Private Sub Button37_Click_2(sender As Object, e As EventArgs)


        ' Values are copied into the totals dialog and only copied back when it closes with OK.
        ' Cancelling leaves the form unchanged.
        Dim in_kind As New f_sumery
        in_kind.fs_total.Text = fs_total.Text
        ' CDbl throws on empty or non-numeric text, so f_tax must hold a number here.
        in_kind.tax.Text = CDbl(f_tax.Text)
        in_kind.fs_khasm_p.Text = fs_khasm_p.Text
        in_kind.fs_khasm_c.Text = fs_khasm_c.Text
        in_kind.fs_safi.Text = fs_safi.Text
        in_kind.fs_safi_a.Text = fs_safi_a.Text
        in_kind.cash.Text = fs_madfo.Text
        in_kind.fs_baki.Text = fs_baki.Text

        ' The dialog receives "ard" in its f field, the same marker kind_in and kind_prop are
        ' given elsewhere in this file.
        in_kind.f.Text = "ard"
        in_kind.cash.Text = cash.Text
        in_kind.net.Text = net.Text
        in_kind.resale.Text = resale.Text
        in_kind.pcash.Text = pcash.Text
        in_kind.back.Text = back.Text
        in_kind.fs_madfo.Text = fs_madfo.Text

        in_kind.fs_khasm_c.Focus()
        If in_kind.ShowDialog = Windows.Forms.DialogResult.OK Then

            TotalAmount.Text = in_kind.fs_safi_a.Text
            fs_total.Text = in_kind.fs_total.Text
            fs_khasm_p.Text = in_kind.fs_khasm_p.Text
            fs_khasm_c.Text = in_kind.fs_khasm_c.Text
            fs_safi.Text = in_kind.fs_safi.Text
            fs_safi_a.Text = in_kind.fs_safi_a.Text
            fs_madfo.Text = in_kind.fs_madfo.Text
            fs_baki.Text = in_kind.fs_baki.Text

            cash.Text = in_kind.cash.Text
            net.Text = in_kind.net.Text
            resale.Text = in_kind.resale.Text
            pcash.Text = in_kind.pcash.Text
            back.Text = in_kind.back.Text
        End If
        ' A form shown with ShowDialog is not disposed when it closes, so it is disposed here.
        in_kind.Dispose()

    End Sub

    Private Sub fs_pmethod_SelectedIndexChanged(sender As Object, e As EventArgs) Handles fs_pmethod.SelectedIndexChanged
        ' With the first payment value, the full net (fs_safi) counts as paid and nothing remains.
        ' With the second, nothing is paid and the whole net remains. Any other value changes
        ' nothing.
        If fs_pmethod.EditValue = "نقدي" Then
            fs_madfo.Text = fs_safi.Text
            fs_baki.Text = 0

        ElseIf fs_pmethod.EditValue = "آجل" Then
            fs_madfo.Text = 0
            fs_baki.Text = fs_safi.Text
        End If
    End Sub


    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click

        ' sav runs first, while the controls still hold the current record. Everything after it
        ' resets the form for a new one.
        sav()
        s_date.EditValue = Date.Today
        s_time.EditValue = Date.Now
        hala.Text = "new"
        hala2.Text = "جديد"
        maxid_sales()
        cleartxt2()
        unit_count.Text = 0
        ' The grid is unbound before Rows.Clear, because clearing rows of a data-bound grid raises
        ' an exception.
        dg.DataSource = Nothing
        dg.DataMember = Nothing
        dg.Rows.Clear()
        unlok_b()
    End Sub

    Private Sub ard_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown


        ' The numbers are key codes: 116 is F5, 114 F3, 119 F8, 118 F7, 123 F12, 120 F9, 122 F11,
        ' 121 F10, 27 Escape and 113 F2. Each key presses one button, and Escape closes the item
        ' picker.
        If e.KeyCode = 116 Then
            Button12.PerformClick()

        End If

        If e.KeyCode = 114 Then
            Button13.PerformClick()

        End If
        If e.KeyCode = 119 Then
            Button14.PerformClick()

        End If
        If e.KeyCode = 118 Then
            Button15.PerformClick()

        End If
        If e.KeyCode = 123 Then
            Button3.PerformClick()

        End If
        If e.KeyCode = 120 Then
            Button4.PerformClick()

        End If
        If e.KeyCode = 122 Then
            Button5.PerformClick()

        End If
        If e.KeyCode = 121 Then
            Button6.PerformClick()

        End If
        If e.KeyCode = 27 Then
            kind_in.Close()
        End If
        If e.KeyCode = 113 Then
            But7.PerformClick()
        End If
    End Sub
    Private Sub k_n_nom_KeyDown(sender As Object, e As KeyEventArgs) Handles k_n_nom.KeyDown
        ' Key code 40 is the down arrow. With text typed, it first opens the item picker through
        ' But7. It then moves focus into the picker's list.
        If e.KeyCode = 40 Then
            If k_n_nom.Text.Length > 0 Then
                But7.PerformClick()

            End If
            ' Errors from here on are ignored. With an empty list, Items(0) fails silently and no
            ' item is selected.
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

        ' Single quotes in each value are doubled so they stay inside the SQL literals. For
        ' example, a code 12'A becomes 12''A.
        MsgBox(DLast("oto", "sub_ard", "last_sale_for_cust", "sf_k_code='" & Replace(k_n_nom0.Text, "'", "''") & "' and ac_code='" & Replace(ac_code0.Text, "'", "''") & "' and sf_k_unit_name='" & Replace(k_unit_name0.Text, "'", "''") & "'"))


    End Sub
    Private Sub dg_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles dg.CellContentClick
        ' Any error in this handler is ignored and execution moves to the next statement.
        On Error Resume Next
        If dg.SelectedRows.Count > 0 Then
            ' Clicks on header cells report index -1 and are ignored.
            If e.ColumnIndex = -1 Or e.RowIndex = -1 Then
                Exit Sub
            End If

            If dg.Columns(e.ColumnIndex).Name = "edit" Then

                kind_prop.Lbl1.Text = dg.SelectedRows(0).Cells("sf_k_name").Value
                ' Convert.ToString turns a null cell (DBNull) into an empty string, so the dialog
                ' fields never receive DBNull.
                kind_prop.serials.Text = Convert.ToString(dg.SelectedRows(0).Cells("serials").Value)
                kind_prop.shohna.Text = Convert.ToString(dg.SelectedRows(0).Cells("shohna").Value)
                kind_prop.wasf.Text = Convert.ToString(dg.SelectedRows(0).Cells("wasf").Value)

                kind_prop.frm.Text = "edit"
                kind_prop.f.Text = "ard"
                ' The edited serials, shohna and wasf go back into the bound cells only on OK.
                ' They reach the database when Button36_Click_1 saves.
                If kind_prop.ShowDialog() = DialogResult.OK Then
                    dg.SelectedRows(0).Cells("serials").Value = kind_prop.serials.Text
                    dg.SelectedRows(0).Cells("shohna").Value = kind_prop.shohna.Text
                    dg.SelectedRows(0).Cells("wasf").Value = kind_prop.wasf.Text
                End If

            End If
        Else

            msgbox_f0("اختر صنف للتعديل عليه")
        End If
    End Sub

    Private Sub Button7_Click_1(sender As Object, e As EventArgs)

        MsgBox(Name)
    End Sub

    Private Sub btuch1_Click(sender As Object, e As EventArgs) Handles btuch1.Click
        ' A Tag of "0" marks a button with no barcode assigned. Otherwise the Tag text becomes the
        ' item code and leave_code runs with focus back on k_n_nom. A Tag that was never set does
        ' not equal "0", so it passes this check. Every btuchN handler below follows this same
        ' pattern with its own button.
        If btuch1.Tag = "0" Then
            msgbox_f0("لم يتم تعريف رقم باركود لهذا الصنف")
            Exit Sub

        End If
        k_n_nom.Text = btuch1.Tag
        k_n_nom.Focus()
        leave_code()
    End Sub

    Private Sub btuch2_Click(sender As Object, e As EventArgs) Handles btuch2.Click
        If btuch2.Tag = "0" Then
            msgbox_f0("لم يتم تعريف رقم باركود لهذا الصنف")
            Exit Sub
        End If
        k_n_nom.Text = btuch2.Tag
        k_n_nom.Focus()
        leave_code()
    End Sub

    Private Sub btuch3_Click(sender As Object, e As EventArgs) Handles btuch3.Click
        If btuch3.Tag = "0" Then
            msgbox_f0("لم يتم تعريف رقم باركود لهذا الصنف")
            Exit Sub
        End If
        k_n_nom.Text = btuch3.Tag
        k_n_nom.Focus()
        leave_code()
    End Sub

    Private Sub btuch4_Click(sender As Object, e As EventArgs) Handles btuch4.Click
        If btuch4.Tag = "0" Then
            msgbox_f0("لم يتم تعريف رقم باركود لهذا الصنف")
            Exit Sub
        End If
        k_n_nom.Text = btuch4.Tag
        k_n_nom.Focus()
        leave_code()
    End Sub

    Private Sub btuch5_Click(sender As Object, e As EventArgs) Handles btuch5.Click
        If btuch5.Tag = "0" Then
            msgbox_f0("لم يتم تعريف رقم باركود لهذا الصنف")
            Exit Sub
        End If
        k_n_nom.Text = btuch5.Tag
        k_n_nom.Focus()
        leave_code()

    End Sub

    Private Sub btuch6_Click(sender As Object, e As EventArgs) Handles btuch6.Click
        If btuch6.Tag = "0" Then
            msgbox_f0("لم يتم تعريف رقم باركود لهذا الصنف")
            Exit Sub
        End If
        k_n_nom.Text = btuch6.Tag
        k_n_nom.Focus()
        leave_code()

    End Sub

    Private Sub btuch7_Click(sender As Object, e As EventArgs) Handles btuch7.Click
        If btuch7.Tag = "0" Then
            msgbox_f0("لم يتم تعريف رقم باركود لهذا الصنف")
            Exit Sub
        End If
        k_n_nom.Text = btuch7.Tag
        k_n_nom.Focus()
        leave_code()
    End Sub

    Private Sub btuch8_Click(sender As Object, e As EventArgs) Handles btuch8.Click
        If btuch8.Tag = "0" Then
            msgbox_f0("لم يتم تعريف رقم باركود لهذا الصنف")
            Exit Sub
        End If
        k_n_nom.Text = btuch8.Tag
        k_n_nom.Focus()
        leave_code()
    End Sub

    Private Sub btuch9_Click(sender As Object, e As EventArgs) Handles btuch9.Click
        If btuch9.Tag = "0" Then
            msgbox_f0("لم يتم تعريف رقم باركود لهذا الصنف")
            Exit Sub
        End If
        k_n_nom.Text = btuch9.Tag
        k_n_nom.Focus()
        leave_code()
    End Sub

    Private Sub btuch10_Click(sender As Object, e As EventArgs) Handles btuch10.Click
        If btuch10.Tag = "0" Then
            msgbox_f0("لم يتم تعريف رقم باركود لهذا الصنف")
            Exit Sub
        End If
        k_n_nom.Text = btuch10.Tag
        k_n_nom.Focus()
        leave_code()
    End Sub

    Private Sub btuch11_Click(sender As Object, e As EventArgs) Handles btuch11.Click
        If btuch11.Tag = "0" Then
            msgbox_f0("لم يتم تعريف رقم باركود لهذا الصنف")
            Exit Sub
        End If
        k_n_nom.Text = btuch11.Tag
        k_n_nom.Focus()
        leave_code()
    End Sub

    Private Sub btuch12_Click(sender As Object, e As EventArgs) Handles btuch12.Click
        If btuch12.Tag = "0" Then
            msgbox_f0("لم يتم تعريف رقم باركود لهذا الصنف")
            Exit Sub
        End If
        k_n_nom.Text = btuch12.Tag
        k_n_nom.Focus()
        leave_code()
    End Sub

    Private Sub btuch13_Click(sender As Object, e As EventArgs) Handles btuch13.Click
        If btuch13.Tag = "0" Then
            msgbox_f0("لم يتم تعريف رقم باركود لهذا الصنف")
            Exit Sub
        End If
        k_n_nom.Text = btuch13.Tag
        k_n_nom.Focus()
        leave_code()
    End Sub

    Private Sub btuch14_Click(sender As Object, e As EventArgs) Handles btuch14.Click
        If btuch14.Tag = "0" Then
            msgbox_f0("لم يتم تعريف رقم باركود لهذا الصنف")
            Exit Sub
        End If
        k_n_nom.Text = btuch14.Tag
        k_n_nom.Focus()
        leave_code()
    End Sub

    Private Sub btuch15_Click(sender As Object, e As EventArgs) Handles btuch15.Click
        If btuch15.Tag = "0" Then
            msgbox_f0("لم يتم تعريف رقم باركود لهذا الصنف")
            Exit Sub
        End If
        k_n_nom.Text = btuch15.Tag
        k_n_nom.Focus()
        leave_code()
    End Sub

    Private Sub btuch16_Click(sender As Object, e As EventArgs) Handles btuch16.Click
        If btuch16.Tag = "0" Then
            msgbox_f0("لم يتم تعريف رقم باركود لهذا الصنف")
            Exit Sub
        End If


        k_n_nom.Text = btuch16.Tag
        k_n_nom.Focus()
        leave_code()
    End Sub

    Private Sub btuch17_Click(sender As Object, e As EventArgs) Handles btuch17.Click
        If btuch17.Tag = "0" Then
            msgbox_f0("لم يتم تعريف رقم باركود لهذا الصنف")
            Exit Sub
        End If
        k_n_nom.Text = btuch17.Tag
        k_n_nom.Focus()
        leave_code()
    End Sub

    Private Sub btuch18_Click(sender As Object, e As EventArgs) Handles btuch18.Click
        If btuch18.Tag = "0" Then
            msgbox_f0("لم يتم تعريف رقم باركود لهذا الصنف")
            Exit Sub
        End If
        k_n_nom.Text = btuch18.Tag
        k_n_nom.Focus()
        leave_code()
    End Sub

    Private Sub btuch19_Click(sender As Object, e As EventArgs) Handles btuch19.Click
        If btuch19.Tag = "0" Then
            msgbox_f0("لم يتم تعريف رقم باركود لهذا الصنف")
            Exit Sub
        End If
        k_n_nom.Text = btuch19.Tag
        k_n_nom.Focus()
        leave_code()
    End Sub

    Private Sub btuch20_Click(sender As Object, e As EventArgs) Handles btuch20.Click
        If btuch20.Tag = "0" Then
            msgbox_f0("لم يتم تعريف رقم باركود لهذا الصنف")
            Exit Sub
        End If
        k_n_nom.Text = btuch20.Tag
        k_n_nom.Focus()
        leave_code()
    End Sub

    Private Sub CheckButton1_CheckedChanged_2(sender As Object, e As EventArgs)
        ' The picker's right edge is aligned with k_n_nom's right edge, and it sits three field
        ' heights plus 5 below k_n_nom's top. For example, Left 100, Width 200 and picker width
        ' 250 give Left 50. Top 40 and Height 20 give Top 105.
        kind_in.Left = k_n_nom.Left + k_n_nom.Width - kind_in.Width
        kind_in.Top = k_n_nom.Top + 3 * k_n_nom.Height + 5
        kind_in.s1.Text = k_n_nom.Text
        kind_in.stor_name0.Text = stor_name.Text
        kind_in.f.Text = "ard"
        ' The picker is filled with the typed text and store name before it is shown. Focus then
        ' returns to k_n_nom so typing can continue.
        kind_in.fill_all_kinds()
        kind_in.Show()
        k_n_nom.Focus()
    End Sub

    Private Sub Button7_Click_2(sender As Object, e As EventArgs)
        print_invoice()
    End Sub

    Private Sub But7_Click(sender As Object, e As EventArgs) Handles But7.Click
        ' Same placement and filling as CheckButton1_CheckedChanged_2. This is the copy that F2
        ' and the down arrow trigger.
        kind_in.Left = k_n_nom.Left + k_n_nom.Width - kind_in.Width
        kind_in.Top = k_n_nom.Top + 3 * k_n_nom.Height + 5
        kind_in.s1.Text = k_n_nom.Text
        kind_in.stor_name0.Text = stor_name.Text
        kind_in.f.Text = "ard"
        kind_in.fill_all_kinds()
        kind_in.Show()
        k_n_nom.Focus()
    End Sub

    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        ' The print count is reset from u_print_count before each print.
        c_print = u_print_count
        ' The paper setting picks the routine: the roll-paper value uses print_invoice and the
        ' full-A4 value uses print_invoice2. Any other value prints nothing.
        If ard_kind = "ورقة رول" Then
            print_invoice()
        ElseIf ard_kind = "ورقة كاملة a4" Then
            print_invoice2()

        End If
    End Sub

    Private Sub Button7_Click_3(sender As Object, e As EventArgs) Handles Button7.Click
        user21.uu.Text = My.Settings.user_in
        uu_ss = My.Settings.user_in

        ' The user name is quoted with single quotes doubled. The query text is set before user21
        ' opens its data.
        SQLstr_users2 = "SELECT * FROM users WHERE U_username='" & Replace(My.Settings.user_in, "'", "''") & "'"
        user21.Show()
        user21.t_Open_user21()
    End Sub
End Class
