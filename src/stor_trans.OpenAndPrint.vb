' Saves, reloads and prints a transaction made of a header and line items, with the lines held in
' the grid `dg`. On save, each grid row is written to `sub_stor_trans` according to the state text
' in its column 13: it is inserted with the form's `fs_code` and `id_ky`, or updated by its `oto`
' key. Loading fills the header controls from one query and fills the grid from another through
' the shared `DSet2`. Printing reads the saved lines back by `id_ky`. Every database step opens
' and closes the shared `Conn` itself, so `Conn` must be closed whenever one of these methods
' starts. The remaining handlers edit the selected row through dialogs, recompute totals and map
' function keys to buttons.
Imports DevExpress.XtraReports.UI

Partial Public Class stor_trans
    Inherits System.Windows.Forms.Form

#Region "Open_stor_trans"

    ''' <summary>
    ''' Walks every grid row in order. Rows marked "new" are inserted and rows marked "edit" are
    ''' updated. Rows with any other marker, or an empty one, are skipped. No transaction wraps the
    ''' loop, so rows written before a failure stay written.
    ''' </summary>
    Sub in_sub_stor_trans()
        Try


            Dim I As Integer
            For I = 0 To dg.RowCount - 1
                ' Column index 13 holds the row's state text. An empty cell compares as an empty
                ' string, so it matches neither branch.
                If dg.Item(13, I).Value = "new" Then

                    ' `fs_code` and `id_ky` come from the header text boxes rather than the row,
                    ' so both must hold the current header's values before this runs.
                    Dim sQuery As String = "INSERT INTO sub_stor_trans (fs_code,sf_k_code,sf_k_name,sf_k_unit_name,sf_raseed,sf_count,sf_cost,sf_total,serials,shohna,tot,wasf,model,id_ky)" _
         & "values (@fs_code,@sf_k_code,@sf_k_name,@sf_k_unit_name,@sf_raseed,@sf_count,@sf_cost,@sf_total,@serials,@shohna,@tot,@wasf,@model,@id_ky)"

                    Dim myCommand As New SqlClient.SqlCommand(sQuery, Conn)
                    Conn.Open()
                    ' The text is sent as an Int parameter, so a non-numeric `fs_code` fails when
                    ' the command executes, and the Catch below handles it.
                    myCommand.Parameters.Add("@fs_code", SqlDbType.Int).Value = fs_code.Text
                    myCommand.Parameters.Add("@sf_k_code", SqlDbType.NVarChar).Value = dg.Item("sf_k_code", I).Value
                    myCommand.Parameters.Add("@sf_k_name", SqlDbType.NVarChar).Value = dg.Item("sf_k_name", I).Value
                    myCommand.Parameters.Add("@sf_k_unit_name", SqlDbType.NVarChar).Value = dg.Item("sf_k_unit_name", I).Value
                    myCommand.Parameters.Add("@sf_raseed", SqlDbType.Decimal).Value = dg.Item("sf_raseed", I).Value
                    myCommand.Parameters.Add("@sf_count", SqlDbType.Decimal).Value = dg.Item("sf_count", I).Value
                    myCommand.Parameters.Add("@sf_cost", SqlDbType.Decimal).Value = dg.Item("sf_cost", I).Value
                    myCommand.Parameters.Add("@sf_total", SqlDbType.Decimal).Value = dg.Item("sf_total", I).Value

                    myCommand.Parameters.Add("@serials", SqlDbType.NVarChar).Value = dg.Item("serials", I).Value
                    myCommand.Parameters.Add("@shohna", SqlDbType.NVarChar).Value = dg.Item("shohna", I).Value
                    myCommand.Parameters.Add("@tot", SqlDbType.NVarChar).Value = dg.Item("tot", I).Value

                    myCommand.Parameters.Add("@model", SqlDbType.NVarChar).Value = dg.Item("model", I).Value
                    myCommand.Parameters.Add("@wasf", SqlDbType.NVarChar).Value = dg.Item("wasf", I).Value
                    myCommand.Parameters.Add("@id_ky", SqlDbType.NVarChar).Value = id_ky.Text
                    myCommand.ExecuteNonQuery()
                    Conn.Close()

                ElseIf dg.Item(13, I).Value = "edit" Then

                    ' An update rewrites only count, cost, total, `sf_reph`, `serials`, `shohna`,
                    ' `wasf` and `model`. Item code, name, unit and `sf_raseed` keep their stored
                    ' values.
                    Dim myCommand As New SqlClient.SqlCommand()

                    myCommand.Connection = Conn
                    myCommand.CommandType = CommandType.Text
                    myCommand.CommandText = "UPDATE sub_stor_trans SET sf_count=@sf_count,sf_cost=@sf_cost,sf_total=@sf_total,sf_reph=" _
                    & "@sf_reph,serials=@serials,shohna=@shohna,wasf=@wasf,model=@model WHERE oto=@oto"
                    ' Every value is passed as a string through `AddWithValue`, so SQL Server
                    ' converts the text to each column's type. An empty cell becomes an empty
                    ' string, not NULL.
                    myCommand.Parameters.AddWithValue("@sf_count", Convert.ToString(dg.Item("sf_count", I).Value))
                    myCommand.Parameters.AddWithValue("@sf_cost", Convert.ToString(dg.Item("sf_cost", I).Value))
                    myCommand.Parameters.AddWithValue("@sf_total", Convert.ToString(dg.Item("sf_total", I).Value))
                    myCommand.Parameters.AddWithValue("@sf_reph", Convert.ToString(dg.Item("sf_reph", I).Value))
                    myCommand.Parameters.AddWithValue("@serials", Convert.ToString(dg.Item("serials", I).Value))
                    myCommand.Parameters.AddWithValue("@shohna", Convert.ToString(dg.Item("shohna", I).Value))
                    myCommand.Parameters.AddWithValue("@wasf", Convert.ToString(dg.Item("wasf", I).Value))
                    myCommand.Parameters.AddWithValue("@model", Convert.ToString(dg.Item("model", I).Value))
                    ' The row is found by its `oto` value, which must come from an earlier load. A
                    ' row without it matches nothing and updates nothing.
                    myCommand.Parameters.AddWithValue("@oto", Convert.ToString(dg.Item("oto", I).Value))

                    Conn.Open()
                    myCommand.ExecuteNonQuery()
                    Conn.Close()
                End If
            Next
        Catch ex As Exception
            ' Closes `Conn` so later calls can open it again, then rethrows so the caller sees the
            ' original exception.
            Conn.Close()
            Throw
        End Try
    End Sub

#End Region

    ''' <summary>
    ''' Has no Handles clause. `Val` takes the leading number of the total text, or 0 when there is
    ''' none, before handing it to `f_sumery`, which is shown modeless.
    ''' </summary>
    Private Sub Button37_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        f_sumery.fs_total.Text = Val(fs_total.Text)
        f_sumery.Show()

    End Sub


    ''' <summary>
    ''' Preloads `kind_prop` with the selected row's name, `serials`, `shohna` and `wasf`, then sets
    ''' `frm` to "edit" and `f` to "stor_trans". `On Error Resume Next` lets any failing step fall
    ''' through silently.
    ''' </summary>
    Private Sub Button15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button15.Click
        On Error Resume Next

        If dg.SelectedRows.Count > 0 Then

            kind_prop.Lbl1.Text = dg.SelectedRows(0).Cells("sf_k_name").Value
            kind_prop.serials.Text = Convert.ToString(dg.SelectedRows(0).Cells("serials").Value)
            kind_prop.shohna.Text = Convert.ToString(dg.SelectedRows(0).Cells("shohna").Value)
            kind_prop.wasf.Text = Convert.ToString(dg.SelectedRows(0).Cells("wasf").Value)
            kind_prop.frm.Text = "edit"
            kind_prop.f.Text = "stor_trans"

            If kind_prop.ShowDialog = Windows.Forms.DialogResult.OK Then
                ' After OK, the dialog's `frm` text picks the target. "ard" writes to the grid's
                ' last row, and "edit" writes to the selected row.
                If kind_prop.frm.Text = "ard" Then
                    dg.Rows.Item(dg.RowCount - 1).Cells("serials").Value = kind_prop.serials.Text
                    dg.Rows.Item(dg.RowCount - 1).Cells("shohna").Value = kind_prop.shohna.Text
                    dg.Rows.Item(dg.RowCount - 1).Cells("wasf").Value = kind_prop.wasf.Text
                ElseIf kind_prop.frm.Text = "edit" Then
                    dg.SelectedRows(0).Cells("serials").Value = kind_prop.serials.Text
                    dg.SelectedRows(0).Cells("shohna").Value = kind_prop.shohna.Text
                    dg.SelectedRows(0).Cells("wasf").Value = kind_prop.wasf.Text
                End If
            End If
        Else
            msgbox_f0("اختر صنف للتعديل عليه")
        End If

    End Sub

    ''' <summary>
    ''' Sends the selected row's name, count, total and cost to `edit_count` and hides its
    ''' `k_khasm0`, `k_khasm0_c` and `sf_sale` controls. Only OK changes the grid.
    ''' </summary>
    Private Sub Button12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button12.Click
        If dg.SelectedRows.Count > 0 Then
            edit_count.Lbl1.Text = dg.SelectedRows(0).Cells("sf_k_name").Value
            edit_count.k_khasm0.Visible = False
            edit_count.k_khasm0_c.Visible = False
            edit_count.sf_count.Text = dg.SelectedRows(0).Cells("sf_count").Value
            edit_count.sf_sale.Visible = False
            edit_count.sf_total.Text = dg.SelectedRows(0).Cells("sf_total").Value
            edit_count.n_count.Text = dg.SelectedRows(0).Cells("sf_count").Value
            edit_count.n_price.Text = dg.SelectedRows(0).Cells("sf_cost").Value
            edit_count.f.Text = "stor_trans"

            If edit_count.ShowDialog = Windows.Forms.DialogResult.OK Then
                ' `n_count`, which the dialog edits, is passed through `NZ` and becomes the new
                ' count.
                edit_count.sf_count.Text = NZ(edit_count.n_count.Text)
                edit_count.sf_sale.Visible = False
                edit_count.sf_total.Text = edit_count.sf_count.Text * edit_count.sf_sale.Text
                dg.SelectedRows(0).Cells("sf_count").Value = edit_count.sf_count.Text
                ' The row total is recomputed as count times cost, so a count of 3 at a cost of
                ' 12.5 gives 37.5, whatever the dialog showed as its total.
                dg.SelectedRows(0).Cells("sf_total").Value = dg.SelectedRows(0).Cells("sf_count").Value * dg.SelectedRows(0).Cells("sf_cost").Value
                ' Header totals are rebuilt from whole grid columns through `gerTotal`. Column
                ' index 7 feeds `fs_total` and `TotalAmount`, and column index 5 feeds
                ' `unit_count`.
                fs_total.Text = Convert.ToDouble(gerTotal(dg, 7))
                TotalAmount.Text = Convert.ToDouble(gerTotal(dg, 7))
                unit_count.Text = Convert.ToDouble(gerTotal(dg, 5))
                ' Empties `n_count` because the same `edit_count` instance is reused on the next
                ' open.
                edit_count.n_count.Text = ""
            End If
        Else
            msgbox_f0("اختر صنف للتعديل عليه")
        End If
    End Sub

   
    ''' <summary>
    ''' Has no Handles clause. It passes `fs_total` and `fs_khasm_p` to `f_sumery` modally and reads
    ''' nothing back.
    ''' </summary>
    Private Sub fs_khasm_c_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        f_sumery.fs_total.Text = fs_total.Text
        f_sumery.fs_khasm_p.Text = fs_khasm_p.Text
        f_sumery.ShowDialog()
    End Sub

    ''' <summary>
    ''' Has no Handles clause. Only the total is passed, and no dialog result is used.
    ''' </summary>
    Private Sub Button39_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        f_sumery.fs_total.Text = fs_total.Text
        f_sumery.ShowDialog()

    End Sub

    ''' <summary>
    ''' Calls `sav` first, then resets the form for a new record: today's date, the current time,
    ''' state "new", the next code and cleared fields.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        sav()
        s_date.EditValue = Date.Today
        s_time.EditValue = DateTime.Now
        hala.Text = "new"
        hala2.Text = "جديد"
        ' Runs after `sav`, so the code just saved is already counted in the maximum.
        maxid_stor_trans()

        cleartxt2()
        unit_count.Text = 0

        ' The grid is detached from its data source first, because WinForms will not clear the
        ' rows of a bound grid.
        dg.DataSource = Nothing
        dg.DataMember = Nothing
        dg.Rows.Clear()
        unlok_b()
    End Sub

    ''' <summary>
    ''' Builds the `stor_trans_a4` report. The header comes from form controls and settings, and the
    ''' line items are queried fresh from `sub_stor_trans`. Grid edits appear only after they have
    ''' been saved.
    ''' </summary>
    Sub print_invoice2()
        Dim xtraReport As stor_trans_a4 = New stor_trans_a4()
        ' The logo is loaded only when the file at `logopath` exists, so a missing file leaves the
        ' picture empty instead of failing.
        If System.IO.File.Exists(logopath) Then
            xtraReport.Pic.Image = LogoImage()
        End If
        xtraReport.copmpany.Text = copmpany_a_t
        xtraReport.et1.Text = eta_t

        xtraReport.fs_code.Text = fs_code.Text
        xtraReport.fs_date.Text = s_date.Text
        xtraReport.stor_name.Text = stor_name.Text
        xtraReport.to_stor.Text = to_stor.Text
        xtraReport.user_name.Text = My.Settings.user_in
        xtraReport.fs_memo.Text = fs_memo.Text
        Dim sStmt As String = ""

        Dim SetReportDs As DataSet
        Dim AdaptReportDs As SqlClient.SqlDataAdapter

        SetReportDs = New DataSet
        sStmt = "SELECT * from sub_stor_trans  "

        ' Filtering on `id_ky` limits the report to the lines saved under the current header.
        sStmt = sStmt + " WHERE id_ky = @id_ky"

        AdaptReportDs = New SqlClient.SqlDataAdapter(sStmt, Conn)
        AdaptReportDs.SelectCommand.Parameters.AddWithValue("@id_ky", id_ky.Text)

        SetReportDs.Clear()

        ' `Fill` opens the closed `Conn` itself and closes it again afterwards, so no explicit
        ' Open is needed here.
        AdaptReportDs.Fill(SetReportDs, "sub_stor_trans")
        xtraReport.DataAdapter = AdaptReportDs
        xtraReport.DataMember = "sub_stor_trans"
        xtraReport.DataSource = SetReportDs
        ' Each `XRBinding` ties a report label's Text to one column of the filled table.
        Dim Binding As New DevExpress.XtraReports.UI.XRBinding("Text", SetReportDs, "sub_stor_trans.sf_k_name")
        xtraReport.sf_k_name.DataBindings.Add(Binding)
        Dim Binding2 As New DevExpress.XtraReports.UI.XRBinding("Text", SetReportDs, "sub_stor_trans.sf_k_unit_name")
        xtraReport.sf_k_unit_name.DataBindings.Add(Binding2)
        Dim Binding3 As New DevExpress.XtraReports.UI.XRBinding("Text", SetReportDs, "sub_stor_trans.sf_count")
        xtraReport.sf_count.DataBindings.Add(Binding3)
        Dim Binding4 As New DevExpress.XtraReports.UI.XRBinding("Text", SetReportDs, "sub_stor_trans.sf_cost")
        xtraReport.sf_cost.DataBindings.Add(Binding4)

        Dim Binding5 As New DevExpress.XtraReports.UI.XRBinding("Text", SetReportDs, "sub_stor_trans.sf_total")
        xtraReport.sf_total.DataBindings.Add(Binding5)

        ' The `t_` labels are bound to the same count, total and cost columns as the detail
        ' labels.
        Dim Binding7 As New DevExpress.XtraReports.UI.XRBinding("Text", SetReportDs, "sub_stor_trans.sf_count")
        xtraReport.t_sf_count.DataBindings.Add(Binding7)
        Dim Binding8 As New DevExpress.XtraReports.UI.XRBinding("Text", SetReportDs, "sub_stor_trans.sf_total")
        xtraReport.t_sf_total.DataBindings.Add(Binding8)

        Dim Binding9 As New DevExpress.XtraReports.UI.XRBinding("Text", SetReportDs, "sub_stor_trans.sf_cost")
        xtraReport.t_sf_cost.DataBindings.Add(Binding9)
        xtraReport.PrinterName = u_invoice_printer

        ' The copy count is applied from `c_print` when printing starts, and only if the user
        ' prints from the preview.
        AddHandler xtraReport.PrintingSystem.StartPrint, AddressOf ReportOnStartPrint

        xtraReport.ShowPreview()

    End Sub

    Private Sub ReportOnStartPrint(ByVal sender As Object, ByVal e As DevExpress.XtraPrinting.PrintDocumentEventArgs)
        e.PrintDocument.PrinterSettings.Copies = c_print

    End Sub

    ''' <summary>
    ''' Sets `fs_code` to the highest numeric code plus one, so codes 1 to 41 give 42. When
    ''' `u_separeat` is "True", only rows whose `yr` matches `curnt_year` are counted, so numbering
    ''' restarts per year.
    ''' </summary>
    Sub maxid_stor_trans()

        Try
            Dim sqlStatement As String

            ' The setting is compared as text, so only the exact string "True" selects the
            ' per-year query.
            If u_separeat = "True" Then
                sqlStatement = "SELECT max(CONVERT(INT, fs_code)) as id FROM stor_trans " _
              + " where yr = @yr"
            Else
                sqlStatement = "Select max(CONVERT(INT, fs_code)) As id FROM stor_trans"
            End If

            Dim sqlCommand As New SqlClient.SqlCommand(sqlStatement, Conn)
            If u_separeat = "True" Then
                sqlCommand.Parameters.AddWithValue("@yr", CStr(curnt_year))
            End If

            Conn.Open()

            Dim Reader As SqlClient.SqlDataReader

            Reader = sqlCommand.ExecuteReader

            ' An aggregate always returns one row. With no matching rows `id` is NULL, which goes
            ' through `NZ` before 1 is added.
            Reader.Read()
            fs_code.Text = NZ(Reader("id")) + 1

            Reader.Close()

            Conn.Close()

        Catch ex As Exception
            Conn.Close()
            ' On failure, `fs_code` is emptied so no stale number is left to save with, and `Conn`
            ' is closed for later calls.
            fs_code.Text = ""
            MsgBox(ex.Message, MsgBoxStyle.Critical, "General Error")
        End Try

    End Sub



    ''' <summary>
    ''' Loads the header with `SQLstr_stor_trans` into a new DataSet and binds each header control
    ''' to a column. It then loads the lines with `SQLstr_sub_stor_trans` into the shared `DSet2`
    ''' for the grid. Finally it sums units and numbers the rows.
    ''' </summary>
    Sub t_Open_stor_trans()

        Try


            Dim SetReportDs As DataSet

            Dim AdaptReportDs As SqlClient.SqlDataAdapter
            SetReportDs = New DataSet
            AdaptReportDs = New SqlClient.SqlDataAdapter(SQLstr_stor_trans, Conn)

            SetReportDs.Clear()

            AdaptReportDs.Fill(SetReportDs, "stor_trans")

            ' `DataBindings.Add` refuses a second binding on the same property, so these controls
            ' must have no bindings left from an earlier load when this runs again.
            oto.DataBindings.Add("Text", SetReportDs, "stor_trans.oto")
            fs_code.DataBindings.Add("text", SetReportDs, "stor_trans.fs_code")
            s_date.DataBindings.Add("EditValue", SetReportDs, "stor_trans.fs_date")
            s_time.DataBindings.Add("EditValue", SetReportDs, "stor_trans.fs_time")

            stor_name.DataBindings.Add("Text", SetReportDs, "stor_trans.stor_name")
            to_stor.DataBindings.Add("Text", SetReportDs, "stor_trans.to_stor")
            fs_ref.DataBindings.Add("Text", SetReportDs, "stor_trans.fs_ref")

            fs_total.DataBindings.Add("Text", SetReportDs, "stor_trans.fs_total")
            fs_khasm_p.DataBindings.Add("Text", SetReportDs, "stor_trans.fs_khasm_p")

            fs_tak.DataBindings.Add("Text", SetReportDs, "stor_trans.fs_tak")
            fs_reph.DataBindings.Add("Text", SetReportDs, "stor_trans.fs_reph")
            fs_memo.DataBindings.Add("Text", SetReportDs, "stor_trans.fs_memo")

            user_add.DataBindings.Add("Text", SetReportDs, "stor_trans.user_add")
            date_add.DataBindings.Add("Text", SetReportDs, "stor_trans.date_add")
            user_mod.DataBindings.Add("Text", SetReportDs, "stor_trans.user_mod")
            date_mod.DataBindings.Add("Text", SetReportDs, "stor_trans.date_mod")

            id_ky.DataBindings.Add("Text", SetReportDs, "stor_trans.id_ky")
            ' `TotalAmount` gets a one-time copy of the bound total and does not follow the
            ' binding afterwards.
            TotalAmount.Text = fs_total.Text

        Catch ex As SqlClient.SqlException
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SQL Error")

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "General Error")

        End Try

        Try
            dg.Rows.Clear()

            ' `Conn` is opened explicitly here, so both catches below close it again.
            Conn.Open()
            Dim AdaptReportDs2 As SqlClient.SqlDataAdapter
            AdaptReportDs2 = New SqlClient.SqlDataAdapter(SQLstr_sub_stor_trans, Conn)

            AdaptReportDs2.Fill(DSet2, "sub_stor_trans")
            Conn.Close()
            ' With auto-generation off, only the designer's columns show, each filled through its
            ' `DataPropertyName`. `fs_code1` and `id_ky1` map to `fs_code` and `id_ky`.
            dg.AutoGenerateColumns = False
            dg.Columns("sf_k_code").DataPropertyName = "sf_k_code"
            dg.Columns("sf_k_name").DataPropertyName = "sf_k_name"
            dg.Columns("sf_k_unit_name").DataPropertyName = "sf_k_unit_name"
            dg.Columns("sf_raseed").DataPropertyName = "sf_raseed"
            dg.Columns("sf_count").DataPropertyName = "sf_count"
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
            ' Binding goes through `DataMember`, so the grid shows the `sub_stor_trans` table of
            ' `DSet2`.
            dg.DataSource = DSet2
            dg.DataMember = "sub_stor_trans"
        Catch ex As SqlClient.SqlException
            Conn.Close()
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SQL Error")

        Catch ex As Exception
            Conn.Close()
            MsgBox(ex.Message, MsgBoxStyle.Critical, "General Error")

        End Try

        ' This runs even if loading failed, in which case it sums whatever rows the grid still
        ' holds.
        unit_count.Text = Val(gerTotal(dg, 5))

        Dim Row As Integer
        ' Writes a 1-based sequence into the first cell, so three rows read 1, 2 and 3.
        For Row = 0 To dg.RowCount - 1
            dg.Rows.Item(Row).Cells(0).Value = (Row + 1)

        Next

    End Sub

 

#Region "btn"

    ''' <summary>
    ''' Has no Handles clause. It uses a fresh local `f_sumery` that hides the shared one, so
    ''' nothing carries over between openings.
    ''' </summary>
    Private Sub Button37_Click_2(ByVal sender As System.Object, ByVal e As System.EventArgs)
   
        Dim f_sumery As New f_sumery

        f_sumery.fs_total.Text = fs_total.Text
        f_sumery.fs_khasm_p.Text = fs_khasm_p.Text
        f_sumery.f.Text = "stor_trans"
        f_sumery.cash.Text = cash.Text
        f_sumery.net.Text = net.Text
        f_sumery.resale.Text = resale.Text
        f_sumery.pcash.Text = pcash.Text
        f_sumery.back.Text = back.Text
        f_sumery.pcash.Focus()
        ' Values are copied back only on OK. `fs_safi` becomes `TotalAmount` and the other fields
        ' round-trip under their own names.
        If f_sumery.ShowDialog() = Windows.Forms.DialogResult.OK Then

            TotalAmount.Text = f_sumery.fs_safi.Text
            fs_total.Text = f_sumery.fs_total.Text
            fs_khasm_p.Text = f_sumery.fs_khasm_p.Text
            cash.Text = f_sumery.cash.Text
            net.Text = f_sumery.net.Text
            resale.Text = f_sumery.resale.Text
            pcash.Text = f_sumery.pcash.Text
            back.Text = f_sumery.back.Text
        End If
        ' The local instance is disposed on every path out of the dialog.
        f_sumery.Dispose()
    End Sub


  
    ''' <summary>
    ''' Does the same as `Button3_Click`: save first, then reset everything and take the next code.
    ''' </summary>
    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        sav()
        s_date.EditValue = Date.Today
        s_time.EditValue = DateTime.Now
        hala.Text = "new"
        hala2.Text = "جديد"
        maxid_stor_trans()

        cleartxt2()
        unit_count.Text = 0

        dg.DataSource = Nothing
        dg.DataMember = Nothing
        dg.Rows.Clear()
        unlok_b()
    End Sub


    ''' <summary>
    ''' Maps keys to buttons: F5 → `Button12`, F7 → `Button15`, F8 → `Button14`, F9 → `Button4`, F10
    ''' → `Button6`, F11 → `Button5`, F12 → `Button3`, F2 → `But7`. Escape closes `kind_in`.
    ''' </summary>
    Private Sub stor_trans_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Me.KeyDown

        If e.KeyCode = Keys.F5 Then
            Button12.PerformClick()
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
    ''' Down arrow runs `But7` only when `k_n_nom` holds text, then moves focus to `kind_in` and
    ''' selects its first list item.
    ''' </summary>
    Private Sub k_n_nom_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles k_n_nom.KeyDown
        If e.KeyCode = Keys.Down Then
            If k_n_nom.Text.Length > 0 Then
                But7.PerformClick()
            End If
            ' Resume Next lets an empty list, where `Items(0)` fails, pass without an error.
            On Error Resume Next
            kind_in.Focus()
            kind_in.ListView1.Items(0).Selected = True
            kind_in.ListView1.Items(0).Focused = True
        End If
    End Sub

    ''' <summary>
    ''' Opens `kind_prop` for the selected row when a cell in the "edit" column is clicked. With no
    ''' selected row, a message appears for any click.
    ''' </summary>
    Private Sub dg_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dg.CellContentClick
        On Error Resume Next
        If dg.SelectedRows.Count > 0 Then
            ' Header clicks have index -1, so they are ignored instead of opening the dialog.
            If e.ColumnIndex = -1 Or e.RowIndex = -1 Then Exit Sub
            If dg.Columns(e.ColumnIndex).Name = "edit" Then
                kind_prop.Lbl1.Text = dg.SelectedRows(0).Cells("sf_k_name").Value
                kind_prop.serials.Text = Convert.ToString(dg.SelectedRows(0).Cells("serials").Value)
                kind_prop.shohna.Text = Convert.ToString(dg.SelectedRows(0).Cells("shohna").Value)
                kind_prop.wasf.Text = Convert.ToString(dg.SelectedRows(0).Cells("wasf").Value)
                kind_prop.frm.Text = "edit"
                kind_prop.f.Text = "stor_trans"
                ' Unlike `Button15`, this always writes back to the selected row and ignores the
                ' dialog's `frm` result.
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

    ''' <summary>
    ''' The button's Tag holds a code, and "0" means none is assigned, so a message is shown and
    ''' nothing changes.
    ''' </summary>
    Private Sub btuch1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btuch1.Click
        If btuch1.Tag = "0" Then
            msgbox_f0("لم يتم تعريف رقم باركود لهذا الصنف")
            Exit Sub
        End If
        k_n_nom.Text = btuch1.Tag
        k_n_nom.Focus()
        ' The code is placed in `k_n_nom` and processed by `leave_code`, the same as if it had
        ' been typed there.
        leave_code()
    End Sub

    ''' <summary>
    ''' Works like `btuch1`, using `btuch2`'s Tag.
    ''' </summary>
    Private Sub btuch2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btuch2.Click
        If btuch2.Tag = "0" Then
            msgbox_f0("لم يتم تعريف رقم باركود لهذا الصنف")
            Exit Sub
        End If
        k_n_nom.Text = btuch2.Tag
        k_n_nom.Focus()
        leave_code()
    End Sub
#End Region


End Class
