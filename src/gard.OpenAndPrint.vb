' Handles the inventory-count form. Item rows in the grid dg are edited through the reused dialogs
' kind_prop and edit_count. After each count change the totals are recomputed with re_sum_gard.
' t_Open_gard loads a saved count: it binds the header fields and refills the grid from DSet2.
' Saving goes through sav, then maxid_gard picks the next code and the form is reset for a new
' entry. Printing builds a preview report, and the copy count is read from c_print only when
' printing starts. Conn is shared, and each routine here that opens it closes it again.
Imports System.Data.SqlClient

Partial Public Class gard
    Inherits System.Windows.Forms.Form

    '''''''''''''''''''''edit''''''''''''
    Private Sub Button15_Click(sender As System.Object, e As System.EventArgs) Handles Button15.Click


        ' With On Error Resume Next, a failing statement, such as a missing column or an empty
        ' cell, is skipped silently and execution goes on. This means re_sum_gard is still
        ' reached.
        On Error Resume Next
        If dg.SelectedRows.Count > 0 Then

            kind_prop.Lbl1.Text = dg.SelectedRows(0).Cells("sf_k_name").Value
            kind_prop.serials.Text = Convert.ToString(dg.SelectedRows(0).Cells("serials").Value)
            kind_prop.shohna.Text = Convert.ToString(dg.SelectedRows(0).Cells("shohna").Value)
            kind_prop.wasf.Text = Convert.ToString(dg.SelectedRows(0).Cells("wasf").Value)
            kind_prop.frm.Text = "edit"
            kind_prop.f.Text = "gard"

            If kind_prop.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                ' The dialog can change frm.Text while it is open. When it comes back as "ard",
                ' the values go into the last grid row (index RowCount - 1, so row 4 of 5 rows)
                ' instead of the selected row.
                If kind_prop.frm.Text = "ard" Then


                    dg.Rows(dg.RowCount - 1).Cells("serials").Value = kind_prop.serials.Text
                    dg.Rows(dg.RowCount - 1).Cells("shohna").Value = kind_prop.shohna.Text
                    dg.Rows(dg.RowCount - 1).Cells("wasf").Value = kind_prop.wasf.Text


                ElseIf kind_prop.frm.Text = "edit" Then

                    dg.SelectedRows(0).Cells("serials").Value = kind_prop.serials.Text
                    dg.SelectedRows(0).Cells("shohna").Value = kind_prop.shohna.Text
                    dg.SelectedRows(0).Cells("wasf").Value = kind_prop.wasf.Text


                End If
            End If

            ' Runs whether the dialog was accepted or cancelled, so the totals always reflect the
            ' grid as it is now.
            re_sum_gard()

        Else
            msgbox_f0("اختر صنف للتعديل عليه")
            Exit Sub
        End If

    End Sub

    '''''''''''''''''''''''edit_count''''''''''''''
    Private Sub Button12_Click(sender As System.Object, e As System.EventArgs) Handles Button12.Click
        ' Opens edit_count with the selected row's counted quantity and cost, hiding the discount
        ' and sale controls that do not apply to a count.
        If dg.SelectedRows.Count > 0 Then
            edit_count.Lbl1.Text = dg.SelectedRows(0).Cells("sf_k_name").Value
            edit_count.k_khasm0.Visible = False
            edit_count.k_khasm0_c.Visible = False
            edit_count.sf_count.Text = dg.SelectedRows(0).Cells("sf_count").Value
            edit_count.sf_sale.Visible = False
            edit_count.sf_total.Text = dg.SelectedRows(0).Cells("sf_total").Value
            edit_count.n_count.Text = dg.SelectedRows(0).Cells("sf_count").Value
            edit_count.n_price.Text = dg.SelectedRows(0).Cells("sf_cost").Value
            edit_count.f.Text = "gard"

            If edit_count.ShowDialog() = System.Windows.Forms.DialogResult.OK Then

                ' The new count typed in n_count becomes sf_count, passed through NZ first.
                edit_count.sf_count.Text = NZ(edit_count.n_count.Text)
                edit_count.sf_sale.Visible = False
                edit_count.sf_total.Text = CDbl(edit_count.sf_count.Text) * CDbl(edit_count.sf_sale.Text)
                dg.SelectedRows(0).Cells("sf_count").Value = edit_count.sf_count.Text
                ' added is the counted quantity minus the stored balance. For example, count 12
                ' and sf_raseed 10 give 2, and count 8 gives -2, a shortage.
                dg.SelectedRows(0).Cells("added").Value = dg.SelectedRows(0).Cells("sf_count").Value - dg.SelectedRows(0).Cells("sf_raseed").Value

                ' sf_total is the value of the difference only: with added 2 and cost 5 it is 10,
                ' and with added -2 it is -10.
                dg.SelectedRows(0).Cells("sf_total").Value = dg.SelectedRows(0).Cells("added").Value * dg.SelectedRows(0).Cells("sf_cost").Value
                ' sf_total_rel is the value of the whole counted quantity: 12 × 5 = 60 for the
                ' same row.
                dg.SelectedRows(0).Cells("sf_total_rel").Value = dg.SelectedRows(0).Cells("sf_count").Value * dg.SelectedRows(0).Cells("sf_cost").Value

                re_sum_gard()
                ' Clears the entry box so a cancelled or later edit does not reuse the typed
                ' value.
                edit_count.n_count.Text = ""
            End If

        Else
            msgbox_f0("اختر صنف للتعديل عليه")
            Exit Sub
        End If
    End Sub
    ''' <summary>
    ''' Fills the footer from gerTotal over fixed column indexes: 8 for the total (shown twice), 19
    ''' for the net and 5 for the unit count. Reordering or inserting grid columns changes which
    ''' values are totalled. The "#.00" format prints a zero total as ".00".
    ''' </summary>
    Public Sub re_sum_gard()

        fs_total.Text = Val(gerTotal(dg, 8)).ToString("#.00")
        TotalAmount.Text = Val(gerTotal(dg, 8)).ToString("#.00")
        fs_safi.Text = Val(gerTotal(dg, 19)).ToString("#.00")
        unit_count.Text = Val(gerTotal(dg, 5))

    End Sub

    Private Sub fs_khasm_c_Click(sender As System.Object, e As System.EventArgs)
        ' Passes the current total and discount percentage to the summary dialog. Nothing is read
        ' back after it closes.
        f_sumery.fs_total.Text = fs_total.Text
        f_sumery.fs_khasm_p.Text = fs_khasm_p.Text
        f_sumery.ShowDialog()

    End Sub

    Private Sub Button39_Click(sender As System.Object, e As System.EventArgs)
        f_sumery.fs_total.Text = fs_total.Text
        f_sumery.ShowDialog()
    End Sub

    Private Sub Button3_Click(sender As System.Object, e As System.EventArgs) Handles Button3.Click
        ' A count cannot be saved without a store and a count type, so the handler stops here
        ' before anything is written.
        If String.IsNullOrEmpty(gard_kind.Text) Or String.IsNullOrEmpty(stor_name.Text) Then
            msgbox_f0("يجب اختيار اسم المخزن ونوع الجرد قبل الحفظ")
            Exit Sub
        End If
        ' sav runs before maxid_gard so that the code just saved is already counted when the next
        ' code is taken as max + 1.
        sav()
        s_date.EditValue = Date.Today
        s_time.EditValue = DateTime.Now
        hala.Text = "new"
        hala2.Text = "جديد"

        maxid_gard()
        cleartxt2()
        unit_count.Text = 0
        ' The grid must be detached from its data source before Rows.Clear, because a bound
        ' DataGridView refuses to clear its rows directly.
        dg.DataSource = Nothing
        dg.DataMember = Nothing
        dg.Rows.Clear()
        unlok_b()
    End Sub

    Public Sub print_invoice2()

        ' Builds a new report instance on each call, so the bindings and the print handler below
        ' start fresh every time.
        Dim gd As New gard_a4


        ' The logo is loaded only if the file exists.
        If System.IO.File.Exists(logopath) Then gd.Pic.Image = LogoImage()
        gd.copmpany.Text = copmpany_a_t
        gd.et1.Text = eta_t


        gd.fs_code.Text = fs_code.Text
        gd.fs_date.Text = s_date.Text
        gd.stor_name.Text = stor_name.Text
        gd.user_name.Text = My.Settings.user_in
        gd.fs_memo.Text = fs_memo.Text

        Dim sqlst As String = ""
        Dim ds As New DataSet
        sqlst = "SELECT * from sub_gard  "
        sqlst = sqlst & " WHERE id_ky = @id_ky"

        ' The record key goes in as a parameter, so the report lists only the detail rows of the
        ' count shown on the form.
        Dim d = New SqlDataAdapter(sqlst, Conn)
        d.SelectCommand.Parameters.AddWithValue("@id_ky", id_ky.Text)
        ds.Clear()
        d.Fill(ds, "sub_gard")

        ' The report gets the adapter, the table name and the filled DataSet, and the field
        ' bindings below resolve against these.
        gd.DataAdapter = d
        gd.DataMember = "sub_gard"
        gd.DataSource = ds



        Dim b1 As New DevExpress.XtraReports.UI.XRBinding("Text", ds, "sub_gard.sf_k_name") : gd.sf_k_name.DataBindings.Add(b1)
        Dim b2 As New DevExpress.XtraReports.UI.XRBinding("Text", ds, "sub_gard.sf_k_unit_name") : gd.sf_k_unit_name.DataBindings.Add(b2)
        Dim b3 As New DevExpress.XtraReports.UI.XRBinding("Text", ds, "sub_gard.sf_raseed") : gd.sf_raseed.DataBindings.Add(b3)
        Dim b4 As New DevExpress.XtraReports.UI.XRBinding("Text", ds, "sub_gard.sf_count") : gd.sf_count.DataBindings.Add(b4)
        Dim b5 As New DevExpress.XtraReports.UI.XRBinding("Text", ds, "sub_gard.added") : gd.Added.DataBindings.Add(b5)
        Dim b6 As New DevExpress.XtraReports.UI.XRBinding("Text", ds, "sub_gard.sf_cost") : gd.sf_cost.DataBindings.Add(b6)
        Dim b7 As New DevExpress.XtraReports.UI.XRBinding("Text", ds, "sub_gard.sf_total") : gd.sf_total.DataBindings.Add(b7)

        ' The balance, count, difference and value fields are bound a second time to the
        ' t_-prefixed controls, using the same "sub_gard" paths as the row cells.
        Dim b8 As New DevExpress.XtraReports.UI.XRBinding("Text", ds, "sub_gard.sf_raseed") : gd.t_sf_raseed.DataBindings.Add(b8)
        Dim b9 As New DevExpress.XtraReports.UI.XRBinding("Text", ds, "sub_gard.sf_count") : gd.t_sf_count.DataBindings.Add(b9)
        Dim b10 As New DevExpress.XtraReports.UI.XRBinding("Text", ds, "sub_gard.added") : gd.t_Added.DataBindings.Add(b10)
        Dim b11 As New DevExpress.XtraReports.UI.XRBinding("Text", ds, "sub_gard.sf_total") : gd.t_sf_total.DataBindings.Add(b11)


        gd.PrinterName = u_invoice_printer

        ' The copy count is not fixed here. ReportOnStartPrint copies c_print into the printer
        ' settings when printing actually starts from the preview.
        AddHandler gd.PrintingSystem.StartPrint, AddressOf ReportOnStartPrint
        gd.ShowPreview()
    End Sub
    Private Sub ReportOnStartPrint(sender As Object, e As DevExpress.XtraPrinting.PrintDocumentEventArgs)
        'Set the number of copies
        e.PrintDocument.PrinterSettings.Copies = c_print
    End Sub

    Public Sub maxid_gard()
        Try

            Dim str As String
            ' When u_separeat is "True", codes are numbered per financial year, so each year's
            ' first count gets 1 again. Otherwise numbering runs across all years.
            If u_separeat = "True" Then
                ' CONVERT(INT) makes the maximum numeric, so "10" beats "9"; text comparison would
                ' pick "9".
                str = "SELECT max(CONVERT(INT, fs_code)) as id FROM gard  where yr = @yr"
            Else
                str = "Select max(CONVERT(INT, fs_code)) As id FROM gard"
            End If

            Dim cmd As SqlCommand = New SqlCommand(str, Conn)
            cmd.Parameters.AddWithValue("@yr", CStr(curnt_year))
            Conn.Open()
            Dim reader As SqlDataReader
            reader = cmd.ExecuteReader()
            reader.Read()
            ' The next code is one above the largest existing code, passed through NZ.
            fs_code.Text = NZ(reader("id")) + 1
            reader.Close()
            Conn.Close()

        Catch ex As Exception
            ' The connection is closed in the error path too, so a failed query does not leave
            ' Conn open for the next caller.
            Conn.Close()
            MsgBox(ex.Message, vbCritical, "General Error")
        End Try

    End Sub

    ''' <summary>
    ''' Fills the form in two phases: the header record selected by id_ky, then the detail rows into
    ''' DSet2 for the grid.
    ''' </summary>
    Public Sub t_Open_gard()
        Dim ds As DataSet
        Dim sda As SqlDataAdapter
        Dim sql As SqlException
        Dim ex As Exception
        Try
            ds = New DataSet
            sda = New SqlDataAdapter(SQLstr_gard, Conn)
            sda.SelectCommand.Parameters.AddWithValue("@id_ky", id_ky.Text)
            ds.Clear()
            ' Fill opens and closes the closed connection by itself, so no explicit Open is needed
            ' in this first phase.
            sda.Fill(ds, "gard")
            ' DataBindings.Add throws if the same property of a control is already bound, so this
            ' binding block only works once per form instance unless the bindings are removed
            ' first.
            oto.DataBindings.Add("Text", ds, "gard.oto")
            fs_code.DataBindings.Add("text", ds, "gard.fs_code")
            s_date.DataBindings.Add("EditValue", ds, "gard.fs_date")
            s_time.DataBindings.Add("EditValue", ds, "gard.fs_time")
            stor_name.DataBindings.Add("Text", ds, "gard.stor_name")
            gard_kind.DataBindings.Add("Text", ds, "gard.gard_kind")
            fs_ref.DataBindings.Add("Text", ds, "gard.fs_ref")
            fs_total.DataBindings.Add("Text", ds, "gard.fs_total")
            fs_safi.DataBindings.Add("Text", ds, "gard.fs_safi")
            fs_khasm_p.DataBindings.Add("Text", ds, "gard.fs_khasm_p")
            fs_tak.DataBindings.Add("Text", ds, "gard.fs_tak")
            fs_reph.DataBindings.Add("Text", ds, "gard.fs_reph")
            fs_memo.DataBindings.Add("Text", ds, "gard.fs_memo")
            user_add.DataBindings.Add("Text", ds, "gard.user_add")
            date_add.DataBindings.Add("Text", ds, "gard.date_add")
            user_mod.DataBindings.Add("Text", ds, "gard.user_mod")
            date_mod.DataBindings.Add("Text", ds, "gard.date_mod")
            id_ky.DataBindings.Add("Text", ds, "gard.id_ky")

            ' Copied after binding so that the displayed total matches the stored header total.
            TotalAmount.Text = fs_total.Text
        Catch sql
            MsgBox(sql.Message, vbCritical, "SQL Error")
        Catch ex
            MsgBox(ex.Message, vbCritical, "General Error")
        End Try


        Dim sda2 As SqlDataAdapter
        Dim sql2 As SqlException
        Dim ex2 As Exception
        Try
            dg.Rows.Clear()
            Conn.Open()
            ' SQLstr_sub_gard gets no parameter here, so the query text must already select the
            ' rows of this count.
            sda2 = New SqlDataAdapter(SQLstr_sub_gard, Conn)
            DSet2.Clear()
            sda2.Fill(DSet2, "sub_gard")
            Conn.Close()

            ' With auto-generation off, only the designer columns are shown. Each column is tied
            ' to a table field by DataPropertyName, and the grid column names fs_code1 and id_ky1
            ' map onto fs_code and id_ky.
            dg.AutoGenerateColumns = False
            dg.Columns("sf_k_code").DataPropertyName = "sf_k_code"
            dg.Columns("sf_k_name").DataPropertyName = "sf_k_name"
            dg.Columns("sf_k_unit_name").DataPropertyName = "sf_k_unit_name"
            dg.Columns("sf_raseed").DataPropertyName = "sf_raseed"
            dg.Columns("sf_count").DataPropertyName = "sf_count"
            dg.Columns("added").DataPropertyName = "added"
            dg.Columns("sf_total").DataPropertyName = "sf_total"
            dg.Columns("sf_cost").DataPropertyName = "sf_cost"
            dg.Columns("serials").DataPropertyName = "serials"
            dg.Columns("shohna").DataPropertyName = "shohna"
            dg.Columns("tot").DataPropertyName = "tot"
            dg.Columns("fs_code1").DataPropertyName = "fs_code"
            dg.Columns("edit").DataPropertyName = "edit"
            dg.Columns("model").DataPropertyName = "model"
            dg.Columns("wasf").DataPropertyName = "wasf"
            dg.Columns("id_ky1").DataPropertyName = "id_ky"
            dg.Columns("sf_total_rel").DataPropertyName = "sf_total_rel"
            dg.DataSource = DSet2
            dg.DataMember = "sub_gard"


        Catch sql2
            MsgBox(sql2.Message, vbCritical, "SQL Error")
        Catch ex2
            MsgBox(ex2.Message, vbCritical, "General Error")
        Finally
            Conn.Close()
        End Try


        ' After loading, the first column is renumbered as a running sequence: with three rows,
        ' the cells get 1, 2 and 3.
        unit_count.Text = Val(gerTotal(dg, 5))
        Dim x1 As Integer
        For x1 = 0 To dg.RowCount - 1
            dg.Rows(x1).Cells(0).Value = x1 + 1
        Next

    End Sub


    Private Sub Button36_Click_1(sender As System.Object, e As System.EventArgs)

        Dim dsChanges As New DataSet
        Dim dsChanges2 As New DataSet


        Dim d = New SqlDataAdapter(SQLstr_sf_sale, Conn)
        Dim b As New SqlCommandBuilder(d)

        ' Commits any pending edit in the bound "sf_sale" view so that it counts as a change
        ' before HasChanges is checked.
        Me.BindingContext(DSet2, "sf_sale").EndCurrentEdit()

        If DSet2.HasChanges Then
            dsChanges = DSet2.GetChanges
            ' Modified, added and deleted rows are sent in that order, each only when that kind of
            ' change exists. This is because GetChanges returns Nothing when a state has no rows.
            dsChanges2 = dsChanges.GetChanges(DataRowState.Modified)
            If Not dsChanges2 Is Nothing Then d.Update(dsChanges2.Tables(0))
            dsChanges2 = dsChanges.GetChanges(DataRowState.Added)
            If Not dsChanges2 Is Nothing Then d.Update(dsChanges2.Tables(0))
            dsChanges2 = dsChanges.GetChanges(DataRowState.Deleted)
            If Not dsChanges2 Is Nothing Then d.Update(dsChanges2.Tables(0))
            ' Marks everything as unchanged so the same rows are not sent again on the next save.
            DSet2.AcceptChanges()
        End If

        MsgBox("تم الحفظ بنجاح..", MsgBoxStyle.Information)
    End Sub

    Private Sub Button37_Click_2(sender As System.Object, e As System.EventArgs)


        ' A fresh dialog instance receives the current totals and payment fields. They are copied
        ' back only on OK, and the instance is disposed because it was created here.
        Dim ff As New f_sumery
        ff.fs_total.Text = fs_total.Text
        ff.fs_khasm_p.Text = fs_khasm_p.Text
        ff.f.Text = "gard"

        ff.cash.Text = cash.Text
        ff.net.Text = net.Text
        ff.resale.Text = resale.Text
        ff.pcash.Text = pcash.Text
        ff.back.Text = back.Text

        ff.pcash.Focus()
        If ff.ShowDialog() = System.Windows.Forms.DialogResult.OK Then

            TotalAmount.Text = ff.fs_safi.Text
            fs_total.Text = ff.fs_total.Text
            fs_khasm_p.Text = ff.fs_khasm_p.Text


            cash.Text = ff.cash.Text
            net.Text = ff.net.Text
            resale.Text = ff.resale.Text
            pcash.Text = ff.pcash.Text
            back.Text = ff.back.Text

        End If
        ff.Dispose()
    End Sub

    ''' <summary>
    ''' Saves and resets like the F12 save, but without the store and count-type check.
    ''' </summary>
    Private Sub Button6_Click(sender As System.Object, e As System.EventArgs) Handles Button6.Click
        sav()
        s_date.EditValue = Date.Today
        s_time.EditValue = DateTime.Now
        hala.Text = "new"
        hala2.Text = "جديد"
        maxid_gard()
        cleartxt2()
        unit_count.Text = 0
        dg.DataSource = Nothing
        dg.DataMember = Nothing
        dg.Rows.Clear()
        unlok_b()
    End Sub

    Private Sub gard_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown

        ' A form-level KeyDown sees keys pressed inside child controls only when KeyPreview is on.
        ' Each function key triggers the matching button, and Escape closes the item search popup.
        If e.KeyCode = Keys.F5 Then Button12.PerformClick()
        If e.KeyCode = Keys.F8 Then Button14.PerformClick()
        If e.KeyCode = Keys.F7 Then Button15.PerformClick()
        If e.KeyCode = Keys.F12 Then Button3.PerformClick()
        If e.KeyCode = Keys.F9 Then Button4.PerformClick()
        If e.KeyCode = Keys.F11 Then Button5.PerformClick()
        If e.KeyCode = Keys.F10 Then Button6.PerformClick()
        If e.KeyCode = Keys.Escape Then kind_in.Close()
        If e.KeyCode = Keys.F2 Then But7.PerformClick()

    End Sub


    Private Sub k_n_nom_KeyDown(sender As Object, e As KeyEventArgs) Handles k_n_nom.KeyDown

        If e.KeyCode = Keys.Down Then
            ' Down arrow opens the item search only when something has been typed, then moves
            ' focus to the first result.
            If Not k_n_nom.Text.Length = 0 Then But7.PerformClick()
            ' An empty result list makes Items(0) throw. This line turns that into a silent skip,
            ' so the focus just stays where it was.
            On Error Resume Next
            kind_in.Focus()
            kind_in.ListView1.Items(0).Selected = True
            kind_in.ListView1.Items(0).Focused = True
            Exit Sub
        End If


    End Sub

    Private Sub dg_CellContentClick(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dg.CellContentClick
        On Error Resume Next

        If dg.SelectedRows.Count > 0 Then

            ' A click on a row or column header is not a cell, so nothing is done.
            If e.ColumnIndex = -1 Or e.RowIndex = -1 Then Exit Sub

            ' Only the "edit" column reacts. It edits the selected row's serials, shipment and
            ' description fields, and does not recompute the totals.
            If dg.Columns(e.ColumnIndex).Name = "edit" Then

                kind_prop.Lbl1.Text = dg.SelectedRows(0).Cells("sf_k_name").Value
                kind_prop.serials.Text = Convert.ToString(dg.SelectedRows(0).Cells("serials").Value)
                kind_prop.shohna.Text = Convert.ToString(dg.SelectedRows(0).Cells("shohna").Value)
                kind_prop.wasf.Text = Convert.ToString(dg.SelectedRows(0).Cells("wasf").Value)
                kind_prop.frm.Text = "edit"
                kind_prop.f.Text = "gard"

                If kind_prop.ShowDialog() = DialogResult.OK Then
                    dg.SelectedRows(0).Cells("serials").Value = kind_prop.serials.Text
                    dg.SelectedRows(0).Cells("shohna").Value = kind_prop.shohna.Text
                    dg.SelectedRows(0).Cells("wasf").Value = kind_prop.wasf.Text
                End If

            End If
        Else
            msgbox_f0("اختر صنف للتعديل عليه")
            Exit Sub
        End If

    End Sub

    Private Sub CheckButton1_CheckedChanged_2(sender As Object, e As EventArgs)

        ' Aligns the popup's right edge with the search box and drops it below. For example, Left
        ' 400, Width 200 and popup width 300 give Left 300; Top 50 and Height 20 give Top 115.
        kind_in.Left = k_n_nom.Left + k_n_nom.Width - kind_in.Width
        kind_in.Top = k_n_nom.Top + 3 * k_n_nom.Height + 5
        kind_in.s1.Text = k_n_nom.Text
        kind_in.stor_name0.Text = stor_name.Text
        kind_in.f.Text = "gard"
        kind_in.fill_all_kinds()
        kind_in.Show()
        ' Focus returns to the search box so typing can continue while the popup is visible.
        k_n_nom.Focus()

    End Sub
    Private Sub But7_Click(sender As System.Object, e As System.EventArgs) Handles But7.Click
        kind_in.Left = k_n_nom.Left + k_n_nom.Width - kind_in.Width
        kind_in.Top = k_n_nom.Top + 3 * k_n_nom.Height + 5
        kind_in.s1.Text = k_n_nom.Text
        kind_in.stor_name0.Text = stor_name.Text
        kind_in.f.Text = "gard"
        kind_in.fill_all_kinds()
        kind_in.Show()
        k_n_nom.Focus()
    End Sub

    Private Sub Button5_Click(sender As System.Object, e As System.EventArgs) Handles Button5.Click
        ' c_print must be set before printing, because ReportOnStartPrint reads it only at print
        ' time.
        c_print = u_print_count
        print_invoice2()
    End Sub

    Private Sub Button7_Click_3(sender As System.Object, e As System.EventArgs)
        user21.uu.Text = My.Settings.user_in
        uu_ss = My.Settings.user_in
        ' Single quotes in the user name are doubled so the name stays one SQL string literal.
        SQLstr_users2 = "SELECT * FROM users WHERE U_username='" & My.Settings.user_in.Replace("'", "''") & "'"

        user21.Show()
        user21.t_Open_user21()
    End Sub

    Private Sub Button9_Click_1(sender As System.Object, e As System.EventArgs)
        ' Val yields 0 for non-numeric text, while CDbl on the next line throws for the same text.
        reph_in.rep1.Text = Val(fs_reph.Text)
        reph_in.rep0.Text = CDbl(fs_reph.Text)
        reph_in.Show()
    End Sub

    Private Sub k_n_nom_EditValueChanged(sender As Object, e As EventArgs)
    End Sub

    Private Sub s_date_Leave(sender As Object, e As EventArgs) Handles s_date.Leave

        ' An edited count must keep the financial year stored with its record, which is looked up
        ' by id_ky. A new count must fall in curnt_year. On a mismatch, focus is forced back to
        ' the date box.
        If hala.Text = "edit" Then
            If Not Year(s_date.EditValue) = DLookup("yr", "gard", "id_ky ='" & id_ky.Text.Replace("'", "''") & "'").ToString Then
                msgbox_f0("التاريخ المعدل ليس للعام الحالي")
                s_date.Focus()
            Else
                ' An accepted date on an edited count also resets the time to the current time of
                ' day.
                s_time.EditValue = DateTime.Now.TimeOfDay
            End If
        ElseIf hala.Text = "new" Then
            If Not Year(s_date.EditValue) = curnt_year Then
                msgbox_f0("التاريخ المعدل ليس للعام الحالي قم بإعادة الدخول بالسنة المالية المناسبة")
                s_date.Focus()
            End If
        End If

    End Sub
End Class
