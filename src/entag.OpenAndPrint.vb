' Loads, edits, totals, saves and prints one entag document held in two row sets: dg, filled from
' sub_entag1, and dg_ent, filled from sub_entag2, both keyed by id_ky. t_Open_entag binds the
' header text boxes to the entag row and fills both grids. re_sum_gard and re_sum_gard_ent then
' turn grid columns into the summary text boxes, and re_sum_gard_ent also rewrites dg's first row
' so its cost is the dg_ent total spread over its added quantity. Row edits and deletions re-run
' these sums. Saving goes through sav, after which the form resets to a new document numbered by
' maxid_entag.
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraPrinting
Imports System.Data.SqlClient

Partial Public Class entag
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Prefills edit_count from the first selected row and, on OK, writes the new count back,
    ''' recomputes that row's derived cells and re-sums the totals.
    ''' </summary>
    Private Sub Button12_Click(sender As System.Object, e As System.EventArgs)
        If dg.SelectedRows.Count > 0 Then
            edit_count.Lbl1.Text = dg.SelectedRows(0).Cells("sf_k_name").Value
            edit_count.k_khasm0.Visible = False
            edit_count.k_khasm0_c.Visible = False
            edit_count.sf_count.Text = dg.SelectedRows(0).Cells("sf_count").Value
            edit_count.sf_sale.Visible = False
            edit_count.sf_total.Text = dg.SelectedRows(0).Cells("sf_total").Value
            edit_count.n_count.Text = dg.SelectedRows(0).Cells("sf_count").Value
            edit_count.n_price.Text = dg.SelectedRows(0).Cells("sf_cost").Value
            edit_count.f.Text = "entag"
            If edit_count.ShowDialog() = Windows.Forms.DialogResult.OK Then
                edit_count.sf_count.Text = NZ(edit_count.n_count.Text)
                edit_count.sf_sale.Visible = False
                edit_count.sf_total.Text = edit_count.sf_count.Text * edit_count.sf_sale.Text
                dg.SelectedRows(0).Cells("sf_count").Value = edit_count.sf_count.Text
                ' added is the increase over the recorded balance; sf_total prices only that
                ' increase, while sf_total_rel prices the whole count. For count 30, sf_raseed 10
                ' and sf_cost 5, added is 20, sf_total is 100 and sf_total_rel is 150.
                dg.SelectedRows(0).Cells("added").Value = dg.SelectedRows(0).Cells("sf_count").Value - dg.SelectedRows(0).Cells("sf_raseed").Value
                dg.SelectedRows(0).Cells("sf_total").Value = dg.SelectedRows(0).Cells("added").Value * dg.SelectedRows(0).Cells("sf_cost").Value
                dg.SelectedRows(0).Cells("sf_total_rel").Value = dg.SelectedRows(0).Cells("sf_count").Value * dg.SelectedRows(0).Cells("sf_cost").Value
                ' Runs after the cell writes because it re-reads the grid columns.
                re_sum_gard()
                ' Cleared so the count box starts empty the next time the dialog opens.
                edit_count.n_count.Text = ""
            End If
        Else
            msgbox_f0("اختر صنف للتعديل عليه")
        End If
    End Sub
    ''' <summary>
    ''' gerTotal sums a column by index, Val turns the result into a Double, and #.00 gives two
    ''' decimals: 1234.5 shows as 1234.50, and 0 shows as .00 because # prints no leading zero.
    ''' Column 8 feeds both fs_total and TotalAmount, so a change to the grid's column order changes
    ''' what these sums read.
    ''' </summary>
    Public Sub re_sum_gard()
        fs_total.Text = Val(gerTotal(dg, 8)).ToString("#.00")
        TotalAmount.Text = Val(gerTotal(dg, 8)).ToString("#.00")
        fs_safi.Text = Val(gerTotal(dg, 19)).ToString("#.00")
        unit_count.Text = Val(gerTotal(dg, 5))
    End Sub
    
    Public Sub re_sum_gard_ent()
        ' Execution continues past any failing step, for example when row 0 is absent, so the
        ' totals can still be refreshed.
        On Error Resume Next
        fs_total_ent.Text = Val(gerTotal(dg_ent, 8)).ToString("#.00")
        TotalAmount_ent.Text = Val(gerTotal(dg_ent, 8)).ToString("#.00")
        fs_safi_ent.Text = Val(gerTotal(dg_ent, 19)).ToString("#.00")
        unit_count_ent.Text = Val(gerTotal(dg_ent, 5))

        ' Spreads the dg_ent total over dg's first row: with TotalAmount_ent 500 and added 20,
        ' sf_cost becomes 25 and sf_total becomes 500.
        dg.Rows("0").Cells("sf_cost").Value = TotalAmount_ent.Text / dg.Rows("0").Cells("added").Value
        dg.Rows("0").Cells("sf_total").Value = TotalAmount_ent.Text
        ' The product's full value follows its new cost, then the order totals are re-summed.
        dg.Rows("0").Cells("sf_total_rel").Value = dg.Rows("0").Cells("sf_cost").Value * dg.Rows("0").Cells("sf_count").Value
        ' Runs last so the dg totals include the rewritten first row.
        re_sum_gard()
    End Sub
    Private Sub fs_khasm_c_Click(sender As System.Object, e As System.EventArgs)
        ' Hands the current total and fs_khasm_p to f_sumery before showing it modally. Button39
        ' passes only the total.
        f_sumery.fs_total.Text = fs_total.Text
        f_sumery.fs_khasm_p.Text = fs_khasm_p.Text
        f_sumery.ShowDialog()
    End Sub
    Private Sub Button39_Click(sender As System.Object, e As System.EventArgs)
        f_sumery.fs_total.Text = fs_total.Text
        f_sumery.ShowDialog()
    End Sub
    Private Sub Button3_Click(sender As System.Object, e As System.EventArgs) Handles Button3.Click

        ' Both entag_kind and stor_name_ent must be filled before saving.
        If String.IsNullOrEmpty(entag_kind.Text) Or String.IsNullOrEmpty(stor_name_ent.Text) Then
            msgbox_f0("يجب اختيار اسم المخزن ونوع أمر الإنتاج قبل الحفظ")
        Else
            ' sav runs before any reset, so it still sees the current header and grids.
            ' maxid_entag runs afterwards, so the new number counts the document just saved.
            sav()
            s_date.EditValue = Date.Today
            s_time.EditValue = DateTime.Now()
            hala.Text = "new"
            hala2.Text = "جديد"
            maxid_entag()
            cleartxt2()
            unit_count.Text = 0
            unit_count_ent.Text = 0
            ' The data source is detached first, because calling Rows.Clear on a data-bound
            ' DataGridView raises an InvalidOperationException.
            dg.DataSource = Nothing
            dg.DataMember = Nothing
            dg.Rows.Clear()
            dg_ent.DataSource = Nothing
            dg_ent.DataMember = Nothing
            dg_ent.Rows.Clear()
            unlok_b()
        End If
    End Sub
    ''' <summary>
    ''' Fills the gard_a4 header from form values and binds its detail controls to the sub_entag1
    ''' rows of the current id_ky, then shows a preview. Printing from that preview uses
    ''' u_invoice_printer and the copy count from ReportOnStartPrint.
    ''' </summary>
    Public Sub print_invoice2()
        Dim rpt_CRD = New gard_a4
        ' The logo is set only when the file at logopath exists.
        If System.IO.File.Exists(logopath) = True Then
            rpt_CRD.Pic.Image = LogoImage()
        End If
        rpt_CRD.copmpany.Text = copmpany_a_t
        rpt_CRD.et1.Text = eta_t
        rpt_CRD.fs_code.Text = fs_code.Text
        rpt_CRD.fs_date.Text = s_date.Text
        rpt_CRD.stor_name.Text = stor_name.Text
        rpt_CRD.user_name.Text = My.Settings.user_in
        rpt_CRD.fs_memo.Text = fs_memo.Text
        Dim sqlquery As String = ""
        Dim dset As New DataSet
        sqlquery = "SELECT * from sub_entag1  "
        sqlquery &= " WHERE id_ky = @id_ky"

        Dim adp As New SqlClient.SqlDataAdapter(sqlquery, Conn)
        adp.SelectCommand.Parameters.AddWithValue("@id_ky", id_ky.Text)
        dset.Clear()
        adp.Fill(dset, "sub_entag1")

        ' The adapter, member and data source all point at the filled sub_entag1 table, which the
        ' bindings below reference through the sub_entag1. prefix.
        rpt_CRD.DataAdapter = adp
        rpt_CRD.DataMember = "sub_entag1"
        rpt_CRD.DataSource = dset

        Dim sf_k_name As XRBinding = New XRBinding("Text", dset, "sub_entag1.sf_k_name")
        rpt_CRD.sf_k_name.DataBindings.Add(sf_k_name)
        Dim sf_k_unit_name As XRBinding = New XRBinding("Text", dset, "sub_entag1.sf_k_unit_name")
        rpt_CRD.sf_k_unit_name.DataBindings.Add(sf_k_unit_name)
        Dim sf_raseed As XRBinding = New XRBinding("Text", dset, "sub_entag1.sf_raseed")
        rpt_CRD.sf_raseed.DataBindings.Add(sf_raseed)
        Dim sf_count As XRBinding = New XRBinding("Text", dset, "sub_entag1.sf_count")
        rpt_CRD.sf_count.DataBindings.Add(sf_count)
        Dim Added As XRBinding = New XRBinding("Text", dset, "sub_entag1.added")
        rpt_CRD.Added.DataBindings.Add(Added)
        Dim sf_cost As XRBinding = New XRBinding("Text", dset, "sub_entag1.sf_cost")
        rpt_CRD.sf_cost.DataBindings.Add(sf_cost)
        Dim sf_total As XRBinding = New XRBinding("Text", dset, "sub_entag1.sf_total")
        rpt_CRD.sf_total.DataBindings.Add(sf_total)
        ' The t_ controls bind the same columns as sf_raseed, sf_count, added and sf_total above.
        Dim t_sf_raseed As XRBinding = New XRBinding("Text", dset, "sub_entag1.sf_raseed")
        rpt_CRD.t_sf_raseed.DataBindings.Add(t_sf_raseed)
        Dim t_sf_count As XRBinding = New XRBinding("Text", dset, "sub_entag1.sf_count")
        rpt_CRD.t_sf_count.DataBindings.Add(t_sf_count)
        Dim t_Added As XRBinding = New XRBinding("Text", dset, "sub_entag1.added")
        rpt_CRD.t_Added.DataBindings.Add(t_Added)
        Dim t_sf_total As XRBinding = New XRBinding("Text", dset, "sub_entag1.sf_total")
        rpt_CRD.t_sf_total.DataBindings.Add(t_sf_total)
        rpt_CRD.PrinterName = u_invoice_printer
        AddHandler rpt_CRD.PrintingSystem.StartPrint, AddressOf ReportOnStartPrint
        rpt_CRD.ShowPreview()

    End Sub
    ''' <summary>
    ''' Reads c_print at the moment printing starts, not when the report is built.
    ''' </summary>
    Private Sub ReportOnStartPrint(sender As Object, e As DevExpress.XtraPrinting.PrintDocumentEventArgs)
        e.PrintDocument.PrinterSettings.Copies = c_print
    End Sub
    ''' <summary>
    ''' The next document number is the largest numeric fs_code plus 1. For example, codes 7, 9 and
    ''' 12 give 13. A non-numeric fs_code makes CONVERT fail; fs_code is then cleared and the
    ''' error shown.
    ''' </summary>
    Public Sub maxid_entag()
        Try
            Dim sqlquery As String
            ' When u_separeat is the string True, numbering restarts for each curnt_year.
            ' Otherwise the maximum is taken over all rows.
            If u_separeat = "True" Then
                sqlquery = "SELECT max(CONVERT(INT, fs_code)) as id FROM entag  where yr = @yr"
            Else
                sqlquery = "Select max(CONVERT(INT, fs_code)) As id FROM entag"
            End If
            Dim cmd As New SqlClient.SqlCommand(sqlquery, Conn)
            cmd.Parameters.AddWithValue("@yr", CStr(curnt_year))
            Conn.Open()
            Dim dr As SqlClient.SqlDataReader
            dr = cmd.ExecuteReader
            dr.Read()
            ' A query with no rows yields NULL for max, and that value goes through NZ before 1 is
            ' added.
            fs_code.Text = NZ(dr.Item("id")) + 1
            dr.Close()
            Conn.Close()
        Catch ex As Exception
            ' Closing here leaves Conn closed, because a later Conn.Open on an already open
            ' SqlConnection throws.
            Conn.Close()
            fs_code.Text = ""
            MsgBox(ex.Message, MsgBoxStyle.Critical, "General Error")
        End Try
    End Sub

    ''' <summary>
    ''' Loads the document whose key is in id_ky in three separate Try blocks: the header, then dg
    ''' from sub_entag1, then dg_ent from sub_entag2. A failure in one block shows a message and the
    ''' following blocks still run.
    ''' </summary>
    Public Sub t_Open_entag()
        Try
            Dim DSet As New DataSet
            Dim DAdapter As New SqlClient.SqlDataAdapter(SQLstr_entag, Conn)
            DAdapter.SelectCommand.Parameters.AddWithValue("@id_ky", id_ky.Text)

            DSet.Clear()
            ' Fill opens and closes Conn itself when it is closed, so this block has no explicit
            ' Open.
            DAdapter.Fill(DSet, "entag")

            ' These Add calls expect each property to be unbound, because binding the same
            ' property of a control twice raises an ArgumentException.
            oto.DataBindings.Add("Text", DSet, "entag.oto")

            fs_code.DataBindings.Add("text", DSet, "entag.fs_code")
            s_date.DataBindings.Add("EditValue", DSet, "entag.fs_date")
            s_time.DataBindings.Add("EditValue", DSet, "entag.fs_time")

            stor_name.DataBindings.Add("Text", DSet, "entag.stor_name")
            fs_total.DataBindings.Add("Text", DSet, "entag.fs_total")
            fs_safi.DataBindings.Add("Text", DSet, "entag.fs_safi")
            fs_khasm_p.DataBindings.Add("Text", DSet, "entag.fs_khasm_p")
            fs_tak.DataBindings.Add("Text", DSet, "entag.fs_tak")
            fs_reph.DataBindings.Add("Text", DSet, "entag.fs_reph")
            fs_memo.DataBindings.Add("Text", DSet, "entag.fs_memo")
            user_add.DataBindings.Add("Text", DSet, "entag.user_add")
            date_add.DataBindings.Add("Text", DSet, "entag.date_add")
            user_mod.DataBindings.Add("Text", DSet, "entag.user_mod")
            date_mod.DataBindings.Add("Text", DSet, "entag.date_mod")
            ' After binding, id_ky shows the loaded row's key, which the two grid queries below
            ' read.
            id_ky.DataBindings.Add("Text", DSet, "entag.id_ky")
            fs_code_sale.DataBindings.Add("Text", DSet, "entag.fs_code_sale")
            fs_date_sale.DataBindings.Add("Text", DSet, "entag.fs_date_sale")
            id_ky_sale.DataBindings.Add("Text", DSet, "entag.id_ky_sale")
            fs_total_ent.DataBindings.Add("Text", DSet, "entag.fs_total_ent")

            stor_name_ent.DataBindings.Add("Text", DSet, "entag.stor_name_ent")
            ac_name0.DataBindings.Add("Text", DSet, "entag.ac_name")
            ac_code0.DataBindings.Add("Text", DSet, "entag.ac_code")
            entag_kind.DataBindings.Add("Text", DSet, "entag.entag_kind")

            ' Copied once after binding; later changes to fs_total do not reach TotalAmount.
            TotalAmount.Text = fs_total.Text
            TotalAmount_ent.Text = fs_total_ent.Text

        Catch ex As SqlException
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SQL Error")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "General Error")
        End Try

        Try
            dg.Rows.Clear()

            Conn.Open()
            Dim DAdapter As New SqlClient.SqlDataAdapter(SQLstr_sub_entag1, Conn)
            DAdapter.SelectCommand.Parameters.AddWithValue("@id_ky", id_ky.Text)

            ' DSet2 is a form-level DataSet, and Fill adds this document's lines to its sub_entag1
            ' table.
            DAdapter.Fill(DSet2, "sub_entag1")

            Conn.Close()

            ' With automatic column generation off, only the designed columns appear, each mapped
            ' through DataPropertyName. fs_code1 and id_ky1 read the fs_code and id_ky fields.
            dg.AutoGenerateColumns = False
            dg.Columns.Item("sf_k_code").DataPropertyName() = "sf_k_code"
            dg.Columns.Item("sf_k_name").DataPropertyName() = "sf_k_name"
            dg.Columns.Item("sf_k_unit_name").DataPropertyName() = "sf_k_unit_name"
            dg.Columns.Item("sf_raseed").DataPropertyName() = "sf_raseed"
            dg.Columns.Item("sf_count").DataPropertyName() = "sf_count"
            dg.Columns.Item("added").DataPropertyName() = "added"
            dg.Columns.Item("sf_total").DataPropertyName() = "sf_total"
            dg.Columns.Item("sf_cost").DataPropertyName() = "sf_cost"

            dg.Columns.Item("serials").DataPropertyName() = "serials"
            dg.Columns.Item("shohna").DataPropertyName() = "shohna"

            dg.Columns.Item("tot").DataPropertyName() = "tot"
            dg.Columns.Item("fs_code1").DataPropertyName() = "fs_code"
            dg.Columns.Item("edit").DataPropertyName() = "edit"

            dg.Columns.Item("model").DataPropertyName() = "model"
            dg.Columns.Item("wasf").DataPropertyName() = "wasf"

            dg.Columns.Item("id_ky1").DataPropertyName() = "id_ky"
            dg.Columns.Item("sf_total_rel").DataPropertyName() = "sf_total_rel"
            dg.DataSource = DSet2
            dg.DataMember = "sub_entag1"

        Catch ex As SqlException
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SQL Error")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "General Error")
        Finally
            Conn.Close()
        End Try
        ' The count is taken after binding. Cell 0 of each row is then numbered 1, 2, 3 and so on,
        ' and the numbering is redone on every load.
        unit_count.Text = Val(gerTotal(dg, 5))
        Dim c1 As Integer
        For c1 = 0 To dg.RowCount - 1
            dg.Rows(c1).Cells(0).Value = c1 + 1
        Next

        Try
            dg_ent.Rows.Clear()

            Conn.Open()
            Dim DAdapter As New SqlClient.SqlDataAdapter(SQLstr_sub_entag2, Conn)
            DAdapter.SelectCommand.Parameters.AddWithValue("@id_ky", id_ky.Text)

            DAdapter.Fill(DSet22, "sub_entag2")

            Conn.Close()

            dg_ent.AutoGenerateColumns = False
            dg_ent.Columns.Item("sf_k_code_ent").DataPropertyName() = "sf_k_code_ent"
            dg_ent.Columns.Item("sf_k_name_ent").DataPropertyName() = "sf_k_name_ent"
            dg_ent.Columns.Item("sf_k_unit_name_ent").DataPropertyName() = "sf_k_unit_name_ent"
            dg_ent.Columns.Item("sf_raseed_ent").DataPropertyName() = "sf_raseed_ent"
            dg_ent.Columns.Item("sf_count_ent").DataPropertyName() = "sf_count_ent"
            dg_ent.Columns.Item("added_ent").DataPropertyName() = "added_ent"
            dg_ent.Columns.Item("sf_total_ent").DataPropertyName() = "sf_total_ent"
            dg_ent.Columns.Item("sf_cost_ent").DataPropertyName() = "sf_cost_ent"

            dg_ent.Columns.Item("serials_ent").DataPropertyName() = "serials_ent"
            dg_ent.Columns.Item("shohna_ent").DataPropertyName() = "shohna_ent"

            dg_ent.Columns.Item("tot_ent").DataPropertyName() = "tot_ent"
            ' As in dg, fs_code1_ent and id_ky1_ent read the fields fs_code_ent and id_ky_ent.
            dg_ent.Columns.Item("fs_code1_ent").DataPropertyName() = "fs_code_ent"
            dg_ent.Columns.Item("edit_ent").DataPropertyName() = "edit_ent"

            dg_ent.Columns.Item("model_ent").DataPropertyName() = "model_ent"
            dg_ent.Columns.Item("wasf_ent").DataPropertyName() = "wasf_ent"

            dg_ent.Columns.Item("id_ky1_ent").DataPropertyName() = "id_ky_ent"
            dg_ent.Columns.Item("sf_total_rel_ent").DataPropertyName() = "sf_total_rel_ent"
            dg_ent.DataSource = DSet22
            dg_ent.DataMember = "sub_entag2"

        Catch ex As SqlException
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SQL Error")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "General Error")
        Finally
            Conn.Close()
        End Try
        ' Applies the same column-5 count and row numbering to dg_ent.
        unit_count_ent.Text = Val(gerTotal(dg_ent, 5))
        Dim c2 As Integer
        For c2 = 0 To dg_ent.RowCount - 1
            dg_ent.Rows(c2).Cells(0).Value = c2 + 1
        Next

    End Sub

    ''' <summary>
    ''' Runs the same save-and-reset sequence as Button3_Click, but without the store and kind
    ''' check. It also restores ac_code0 and ac_name0 from nakd and nakd_t.
    ''' </summary>
    Private Sub Button6_Click(sender As System.Object, e As System.EventArgs) Handles Button6.Click
        sav()
        s_date.EditValue = Date.Today
        s_time.EditValue = DateTime.Now()
        hala.Text = "new"
        hala2.Text = "جديد"
        ac_code0.Text = nakd
        ac_name0.Text = nakd_t
        maxid_entag()
        cleartxt2()
        unit_count.Text = 0
        unit_count_ent.Text = 0
        dg.DataSource = Nothing
        dg.DataMember = Nothing
        dg.Rows.Clear()
        dg_ent.DataSource = Nothing
        dg_ent.DataMember = Nothing
        dg_ent.Rows.Clear()
        unlok_b()
    End Sub
    ''' <summary>
    ''' F12 and F10 trigger the two save handlers, F11 prints, F2 opens the item lookup, and Escape
    ''' closes kind_in.
    ''' </summary>
    Private Sub entag_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F12 Then Button3.PerformClick()
        If e.KeyCode = Keys.F9 Then Button4.PerformClick()
        If e.KeyCode = Keys.F11 Then Button5.PerformClick()
        If e.KeyCode = Keys.F10 Then Button6.PerformClick()
        If e.KeyCode = Keys.Escape Then kind_in.Close()
        If e.KeyCode = Keys.F2 Then But7.PerformClick()
    End Sub
    Private Sub k_n_nom_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles k_n_nom.KeyDown
        ' The Down arrow opens the lookup only when k_n_nom has text, then moves focus into
        ' kind_in's list. On Error Resume Next skips the selection when the list is empty.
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
    Private Sub dg_CellContentClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dg.CellContentClick
        On Error Resume Next
        If dg.SelectedRows.Count > 0 Then
            ' Clicks on headers report index -1 and are ignored.
            If e.ColumnIndex = -1 Or e.RowIndex = -1 Then Exit Sub
            If dg.Columns(e.ColumnIndex).Name = "edit" Then
                kind_prop.Lbl1.Text = dg.SelectedRows(0).Cells("sf_k_name").Value
                kind_prop.serials.Text = Convert.ToString(dg.SelectedRows(0).Cells("serials").Value)
                kind_prop.shohna.Text = Convert.ToString(dg.SelectedRows(0).Cells("shohna").Value)
                kind_prop.wasf.Text = Convert.ToString(dg.SelectedRows(0).Cells("wasf").Value)
                kind_prop.frm.Text = "edit"
                kind_prop.f.Text = "entag_1"
                If kind_prop.ShowDialog() = DialogResult.OK Then
                    dg.SelectedRows(0).Cells("serials").Value = kind_prop.serials.Text
                    dg.SelectedRows(0).Cells("shohna").Value = kind_prop.shohna.Text
                    dg.SelectedRows(0).Cells("wasf").Value = kind_prop.wasf.Text
                End If
            ElseIf dg.Columns(e.ColumnIndex).Name = "delll" Then
                msgbox_30("هل أنت متأكد من هذا الإجراء")
                If msgbox_3.DialogResult = Windows.Forms.DialogResult.Yes Then
                    If dg.SelectedRows.Count > 0 Then
                        ' An unbound grid drops the row directly. A bound grid deletes through the
                        ' DataRowView, so the change reaches the underlying DataRow.
                        If dg.DataSource Is Nothing Then dg.Rows.Remove(dg.SelectedRows(0)) Else CType(dg.SelectedRows(0).DataBoundItem, DataRowView).Delete()
                        ' Both sums run because re_sum_gard_ent also recalculates dg's first row
                        ' from the dg_ent total.
                        re_sum_gard()
                        re_sum_gard_ent()
                        dg.ClearSelection()
                    Else
                        msgbox_f0("اختر صنف لحذفه")
                    End If
                End If
            Else
                msgbox_f0("اختر صنف للتعديل عليه")
            End If
        End If
    End Sub
    Private Sub But7_Click(sender As System.Object, e As System.EventArgs) Handles But7.Click
        ' Aligns kind_in's right edge with k_n_nom's right edge and places it three box heights
        ' plus 5 below the box top: Top 100 and Height 20 give 165.
        kind_in.Left = k_n_nom.Left + k_n_nom.Width - kind_in.Width
        kind_in.Top = k_n_nom.Top + 3 * k_n_nom.Height + 5
        kind_in.s1.Text = k_n_nom.Text
        kind_in.stor_name0.Text = stor_name_ent.Text
        kind_in.f.Text = "entag"
        ' kind_in receives the search text and the store name before fill_all_kinds runs. Focus
        ' then returns to k_n_nom so typing can continue.
        kind_in.fill_all_kinds()
        kind_in.Show()
        k_n_nom.Focus()
    End Sub
    Private Sub Button5_Click(sender As System.Object, e As System.EventArgs) Handles Button5.Click
        ' Sets the copy count for this print before print_invoice2 builds the report.
        c_print = u_print_count
        print_invoice2()
    End Sub
    Private Sub But7_ent_Click(sender As System.Object, e As System.EventArgs) Handles But7_ent.Click
        ' Uses the same placement as But7_Click, measured from k_n_nom_ent. Both handlers pass
        ' stor_name_ent, and only the text written to kind_in.f differs.
        kind_in.Left = k_n_nom_ent.Left + k_n_nom_ent.Width - kind_in.Width
        kind_in.Top = k_n_nom_ent.Top + 3 * k_n_nom_ent.Height + 5
        kind_in.s1.Text = k_n_nom_ent.Text
        kind_in.stor_name0.Text = stor_name_ent.Text
        kind_in.f.Text = "entag_ent"
        kind_in.fill_all_kinds()
        kind_in.Show()
        k_n_nom_ent.Focus()
    End Sub
End Class
