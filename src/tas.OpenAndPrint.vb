' Loads a tas header and its sub_tas lines, lets the user change line counts and properties
' through the edit_count and kind_prop dialogs, writes changed lines back, computes the next
' fs_code and prints the lines through a tas_a4 report. in_sub_tas reads the status text in column
' 13 of each dg row to choose an INSERT ("new") or an UPDATE by oto ("edit"), while t_Open_tas
' binds the header controls to one DataSet and fills dg from DSet2. Every database step shares the
' single Conn, opening it just before its own command and closing it right after, so a step that
' leaves it open makes the next Conn.Open throw. id_ky ties lines to their header: in_sub_tas
' stamps it on inserted rows and print_invoice2 selects lines by it.
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors.Mask
Imports DevExpress.XtraEditors
Imports System.IO.File
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraReports.UI
Partial Public Class tas
    Inherits Form

    ''' <summary>
    ''' Rows whose column 13 is neither "new" nor "edit" are skipped. There is no transaction: each
    ''' insert or update opens and closes Conn on its own, so rows written before a failing row stay
    ''' written. The Catch closes Conn so later calls can open it again, then rethrows to the
    ''' caller.
    ''' </summary>
    Public Sub in_sub_tas()
        Try

            For i As Integer = 0 To dg.RowCount - 1
                If dg.Item(13, i).Value = "new" Then
                    ' fs_code and id_ky come from the form's text boxes, not from the row, so
                    ' every inserted row is stamped with the current header's code and key.
                    Dim query As String = "INSERT INTO sub_tas (fs_code,sf_k_code,sf_k_name,sf_k_unit_name,sf_raseed,sf_count,sf_cost,sf_total,serials,shohna,tot,wasf,model,id_ky)values (@fs_code,@sf_k_code,@sf_k_name,@sf_k_unit_name,@sf_raseed,@sf_count,@sf_cost,@sf_total,@serials,@shohna,@tot,@wasf,@model,@id_ky)"
                    Dim command As New SqlCommand(query, Conn)
                    Conn.Open()
                    ' The Int parameter receives fs_code.Text as a string. It is converted when
                    ' the command runs, so a blank or non-numeric code fails at ExecuteNonQuery
                    ' and ends in the Catch.
                    command.Parameters.Add("@fs_code", SqlDbType.Int).Value = fs_code.Text
                    command.Parameters.Add("@sf_k_code", SqlDbType.NVarChar).Value = dg.Item("sf_k_code", i).Value
                    command.Parameters.Add("@sf_k_name", SqlDbType.NVarChar).Value = dg.Item("sf_k_name", i).Value
                    command.Parameters.Add("@sf_k_unit_name", SqlDbType.NVarChar).Value = dg.Item("sf_k_unit_name", i).Value
                    command.Parameters.Add("@sf_raseed", SqlDbType.Decimal).Value = dg.Item("sf_raseed", i).Value
                    command.Parameters.Add("@sf_count", SqlDbType.Decimal).Value = dg.Item("sf_count", i).Value
                    command.Parameters.Add("@sf_cost", SqlDbType.Decimal).Value = dg.Item("sf_cost", i).Value
                    command.Parameters.Add("@sf_total", SqlDbType.Decimal).Value = dg.Item("sf_total", i).Value

                    command.Parameters.Add("@serials", SqlDbType.NVarChar).Value = dg.Item("serials", i).Value
                    command.Parameters.Add("@shohna", SqlDbType.NVarChar).Value = dg.Item("shohna", i).Value
                    command.Parameters.Add("@tot", SqlDbType.NVarChar).Value = dg.Item("tot", i).Value
                    command.Parameters.Add("@model", SqlDbType.NVarChar).Value = dg.Item("model", i).Value
                    command.Parameters.Add("@wasf", SqlDbType.NVarChar).Value = dg.Item("wasf", i).Value
                    command.Parameters.Add("@id_ky", SqlDbType.NVarChar).Value = id_ky.Text
                    command.ExecuteNonQuery()
                    Conn.Close()
                Else
                    If dg.Item(13, i).Value = "edit" Then
                        Dim cmd2 As New SqlCommand
                        cmd2.Connection = Conn
                        cmd2.CommandType = CommandType.Text
                        ' Edited rows are matched by oto. Only count, cost, total, sf_reph,
                        ' serials, shohna, wasf and model change; code, name, unit, sf_raseed,
                        ' tot, id_ky and fs_code keep their stored values.
                        cmd2.CommandText = "UPDATE sub_tas SET sf_count=@sf_count,sf_cost=@sf_cost,sf_total=@sf_total,sf_reph=@sf_reph,serials=@serials,shohna=@shohna,wasf=@wasf,model=@model WHERE oto=@oto"
                        ' Appending "" turns a Nothing or DBNull cell into an empty string. Every
                        ' parameter is therefore sent as text, and SQL Server converts it to the
                        ' column's type.
                        cmd2.Parameters.AddWithValue("@sf_count", dg.Item("sf_count", i).Value & "")
                        cmd2.Parameters.AddWithValue("@sf_cost", dg.Item("sf_cost", i).Value & "")
                        cmd2.Parameters.AddWithValue("@sf_total", dg.Item("sf_total", i).Value & "")
                        cmd2.Parameters.AddWithValue("@sf_reph", dg.Item("sf_reph", i).Value & "")
                        cmd2.Parameters.AddWithValue("@serials", dg.Item("serials", i).Value & "")
                        cmd2.Parameters.AddWithValue("@shohna", dg.Item("shohna", i).Value & "")
                        cmd2.Parameters.AddWithValue("@wasf", dg.Item("wasf", i).Value & "")
                        cmd2.Parameters.AddWithValue("@model", dg.Item("model", i).Value & "")
                        cmd2.Parameters.AddWithValue("@oto", dg.Item("oto", i).Value & "")
                        Conn.Open()
                        cmd2.ExecuteNonQuery()
                        Conn.Close()

                    End If

                End If

            Next

        Catch ex As Exception
            Conn.Close()
            Throw
        End Try


    End Sub



    ''' <summary>
    ''' Val reads the leading number of the text and gives 0 when there is none. For example, ""
    ''' gives 0 and "120.5abc" gives 120.5.
    ''' </summary>
    Private Sub Button37_Click(sender As Object, e As EventArgs)
        f_sumery.fs_total.Text = Val(fs_total.Text)
        f_sumery.Show()

    End Sub
    Private Sub Button15_Click(sender As Object, e As EventArgs) Handles Button15.Click
        ' With On Error Resume Next, any failing statement, such as a missing cell, is skipped and
        ' the handler carries on with the next line.
        On Error Resume Next
        If dg.SelectedRows.Count > 0 Then

            kind_prop.Lbl1.Text = dg.SelectedRows(0).Cells("sf_k_name").Value
            kind_prop.serials.Text = Convert.ToString(dg.SelectedRows(0).Cells("serials").Value)
            kind_prop.shohna.Text = Convert.ToString(dg.SelectedRows(0).Cells("shohna").Value)
            kind_prop.wasf.Text = Convert.ToString(dg.SelectedRows(0).Cells("wasf").Value)


            ' frm is set to "edit" before the dialog opens. After OK, its value decides where the
            ' text goes, and any value other than "ard" or "edit" leaves dg unchanged.
            kind_prop.frm.Text = "edit"
            kind_prop.f.Text = "tas"
            If kind_prop.ShowDialog() = Windows.Forms.DialogResult.OK Then
                ' If the dialog switched frm to "ard", the values go to the last row of dg
                ' (RowCount - 1) instead of the selected row.
                If kind_prop.frm.Text = "ard" Then
                    dg.Rows(dg.RowCount - 1).Cells("serials").Value = kind_prop.serials.Text
                    dg.Rows(dg.RowCount - 1).Cells("shohna").Value = kind_prop.shohna.Text
                    dg.Rows(dg.RowCount - 1).Cells("wasf").Value = kind_prop.wasf.Text
                Else
                    If kind_prop.frm.Text = "edit" Then
                        dg.SelectedRows(0).Cells("serials").Value = kind_prop.serials.Text
                        dg.SelectedRows(0).Cells("shohna").Value = kind_prop.shohna.Text
                        dg.SelectedRows(0).Cells("wasf").Value = kind_prop.wasf.Text
                    End If
                End If

            End If
        Else
            msgbox_f0("اختر صنف للتعديل عليه")
        End If
    End Sub

    ''' <summary>
    ''' Copies the selected row's count, total and cost into edit_count and hides the discount and
    ''' sale fields. After OK, it writes the new count back, recomputes the row total and refreshes
    ''' the form totals.
    ''' </summary>
    Private Sub Button12_Click(sender As Object, e As EventArgs) Handles Button12.Click
        If dg.SelectedRows.Count > 0 Then
            edit_count.Lbl1.Text = dg.SelectedRows(0).Cells("sf_k_name").Value
            edit_count.k_khasm0.Visible = False
            edit_count.k_khasm0_c.Visible = False
            edit_count.sf_count.Text = dg.SelectedRows(0).Cells("sf_count").Value
            edit_count.sf_sale.Visible = False
            edit_count.sf_total.Text = dg.SelectedRows(0).Cells("sf_total").Value
            edit_count.n_count.Text = dg.SelectedRows(0).Cells("sf_count").Value
            edit_count.n_price.Text = dg.SelectedRows(0).Cells("sf_cost").Value
            edit_count.f.Text = "tas"
            If edit_count.ShowDialog() = Windows.Forms.DialogResult.OK Then
                ' n_count holds the count entered in the dialog. It passes through Mod2.NZ before
                ' becoming sf_count.
                edit_count.sf_count.Text = Mod2.NZ(edit_count.n_count.Text)

                edit_count.sf_sale.Visible = False
                edit_count.sf_total.Text = edit_count.sf_count.Text * edit_count.sf_sale.Text
                dg.SelectedRows(0).Cells("sf_count").Value = edit_count.sf_count.Text
                ' The row total is count times the row's cost, multiplied late-bound on the cell
                ' values. For example, a count of 3 and a cost of 12.5 give 37.5.
                dg.SelectedRows(0).Cells("sf_total").Value = (dg.SelectedRows(0).Cells("sf_count").Value * dg.SelectedRows(0).Cells("sf_cost").Value)
                ' gerTotal is called on dg with column index 7 for the amount fields and 5 for
                ' unit_count. fs_total and TotalAmount receive the same value.
                fs_total.Text = Convert.ToDouble(gerTotal(dg, 7))
                TotalAmount.Text = Convert.ToDouble(gerTotal(dg, 7))
                unit_count.Text = Convert.ToDouble(gerTotal(dg, 5))
                edit_count.n_count.Text = ""

            End If
        Else
            msgbox_f0("اختر صنف للتعديل عليه")
        End If

    End Sub


    Private Sub fs_khasm_c_Click(sender As Object, e As EventArgs)
        f_sumery.fs_total.Text = fs_total.Text
        f_sumery.fs_khasm_p.Text = fs_khasm_p.Text
        f_sumery.ShowDialog()
    End Sub

    Private Sub Button39_Click(sender As Object, e As EventArgs)
        f_sumery.fs_total.Text = fs_total.Text
        f_sumery.ShowDialog()


    End Sub

    ''' <summary>
    ''' sav runs first, then the form resets for a new record. Date and time become now, hala
    ''' becomes "new", and fs_code gets the next number from maxid_tas.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        sav()

        s_date.EditValue = Date.Today
        s_time.EditValue = Date.Now

        hala.Text = "new"
        hala2.Text = "جديد"
        maxid_tas()
        cleartxt2()
        unit_count.Text = 0
        ' dg is detached from its data source before Rows.Clear, because clearing rows of a
        ' data-bound DataGridView throws.
        dg.DataSource = Nothing
        dg.DataMember = Nothing
        dg.Rows.Clear()
        unlok_b()
    End Sub

    ''' <summary>
    ''' Fills a fresh DataSet with the sub_tas lines whose id_ky matches the form's id_ky. It then
    ''' binds them to the report's detail and total cells and opens a preview aimed at
    ''' u_invoice_printer.
    ''' </summary>
    Sub print_invoice2()
        Dim rp As New tas_a4
        ' The logo is set only when the file at logopath exists, so a missing file leaves the
        ' picture empty instead of failing.
        If Exists(logopath) = True Then
            rp.Pic.Image = LogoImage()
        End If
        rp.copmpany.Text = copmpany_a_t
        rp.et1.Text = eta_t
        rp.fs_code.Text = fs_code.Text
        rp.fs_date.Text = s_date.Text
        rp.stor_name.Text = stor_name.Text
        rp.user_name.Text = My.Settings.user_in
        rp.fs_memo.Text = fs_memo.Text

        Dim sql As String = ""
        Dim ds_print As New DataSet
        sql = "SELECT * from sub_tas  "
        sql += " WHERE id_ky =@id_ky"
        Dim cmd3 As New SqlDataAdapter(sql, Conn)
        cmd3.SelectCommand.Parameters.AddWithValue("@id_ky", id_ky.Text)
        ds_print.Clear()
        cmd3.Fill(ds_print, "sub_tas")
        rp.DataAdapter = cmd3
        rp.DataMember = "sub_tas"
        rp.DataSource = ds_print
        ' Each XRBinding points at table.column inside ds_print. The t_ cells further down bind
        ' sf_raseed, sf_count and sf_total a second time.
        Dim bind6 As New DevExpress.XtraReports.UI.XRBinding("Text", ds_print, "sub_tas.sf_k_name")
        rp.sf_k_name.DataBindings.Add(bind6)
        Dim bind7 As New DevExpress.XtraReports.UI.XRBinding("Text", ds_print, "sub_tas.sf_k_unit_name")
        rp.sf_k_unit_name.DataBindings.Add(bind7)
        Dim bind8 As New DevExpress.XtraReports.UI.XRBinding("Text", ds_print, "sub_tas.sf_raseed")
        rp.sf_raseed.DataBindings.Add(bind8)
        Dim bind9 As New DevExpress.XtraReports.UI.XRBinding("Text", ds_print, "sub_tas.sf_count")
        rp.sf_count.DataBindings.Add(bind9)
        Dim bind10 As New DevExpress.XtraReports.UI.XRBinding("Text", ds_print, "sub_tas.sf_cost")
        rp.sf_cost.DataBindings.Add(bind10)
        Dim bind11 As New DevExpress.XtraReports.UI.XRBinding("Text", ds_print, "sub_tas.sf_total")
        rp.sf_total.DataBindings.Add(bind11)

        Dim bind12 As New DevExpress.XtraReports.UI.XRBinding("Text", ds_print, "sub_tas.sf_raseed")
        rp.t_sf_raseed.DataBindings.Add(bind12)
        Dim bind13 As New DevExpress.XtraReports.UI.XRBinding("Text", ds_print, "sub_tas.sf_count")
        rp.t_sf_count.DataBindings.Add(bind13)
        Dim bind14 As New DevExpress.XtraReports.UI.XRBinding("Text", ds_print, "sub_tas.sf_total")
        rp.t_sf_total.DataBindings.Add(bind14)
        rp.PrinterName = u_invoice_printer
        ' StartPrint fires when printing begins from the preview. ReportOnStartPrint then sets the
        ' copy count before pages are sent.
        AddHandler rp.PrintingSystem.StartPrint,
            New PrintDocumentEventHandler(AddressOf ReportOnStartPrint)
        rp.ShowPreview()
    End Sub
    Private Sub ReportOnStartPrint(ByVal sender As Object, ByVal e As PrintDocumentEventArgs)
        ' The number of copies comes from c_print.
        e.PrintDocument.PrinterSettings.Copies = c_print
    End Sub
    Sub maxid_tas()
        Try
            Dim sql As String
            ' When u_separeat is the string "True", numbering restarts each year: the maximum is
            ' taken only over rows whose yr equals curnt_year. @yr is added in both cases but only
            ' this query uses it.
            If u_separeat = "True" Then
                ' CONVERT(INT) makes MAX numeric rather than textual. With codes "9" and "10" the
                ' maximum is 10, so the next fs_code is 11.
                sql = "SELECT max(CONVERT(INT, fs_code)) as id FROM tas  where yr =@yr"
            Else
                sql = "Select max(CONVERT(INT, fs_code)) As id FROM tas"

            End If
            Dim cmd2 As New SqlCommand(sql, Conn) : cmd2.Parameters.AddWithValue("@yr", CStr(curnt_year)) : Conn.Open()
            Dim reader As SqlDataReader
            reader = cmd2.ExecuteReader()
            reader.Read()
            fs_code.Text = NZ(reader("id")) + 1
            reader.Close()
            Conn.Close()
        Catch ex As Exception
            ' On any failure, Conn is closed, fs_code is blanked and the message is shown; nothing
            ' is rethrown.
            Conn.Close()
            fs_code.Text = ""
            MsgBox(ex.Message, MsgBoxStyle.Critical, "General Error")


        End Try
    End Sub
    ''' <summary>
    ''' The first block lets the adapter open and close Conn itself, while the second opens Conn
    ''' explicitly. A second call on the same form throws ArgumentException, because the first block
    ''' would bind properties that are already bound; the Catch only shows it.
    ''' </summary>
    Sub t_Open_tas()
        Try
            Dim ds As New DataSet
            Dim cmd As New SqlDataAdapter(SQLstr_tas, Conn)
            ds.Clear()
            cmd.Fill(ds, "tas")
            oto.DataBindings.Add("Text", ds, "tas.oto")
            fs_code.DataBindings.Add("text", ds, "tas.fs_code")
            s_date.DataBindings.Add("EditValue", ds, "tas.fs_date")
            s_time.DataBindings.Add("EditValue", ds, "tas.fs_time")
            stor_name.DataBindings.Add("Text", ds, "tas.stor_name")
            fs_ref.DataBindings.Add("Text", ds, "tas.fs_ref")
            fs_total.DataBindings.Add("Text", ds, "tas.fs_total")
            fs_khasm_p.DataBindings.Add("Text", ds, "tas.fs_khasm_p")
            fs_tak.DataBindings.Add("Text", ds, "tas.fs_tak")
            fs_reph.DataBindings.Add("Text", ds, "tas.fs_reph")
            fs_memo.DataBindings.Add("Text", ds, "tas.fs_memo")


            user_add.DataBindings.Add("Text", ds, "tas.user_add")
            date_add.DataBindings.Add("Text", ds, "tas.date_add")
            user_mod.DataBindings.Add("Text", ds, "tas.user_mod")
            date_mod.DataBindings.Add("Text", ds, "tas.date_mod")
            id_ky.DataBindings.Add("Text", ds, "tas.id_ky")
            ' TotalAmount copies fs_total once, after binding. It takes the value of the current
            ' tas row, and later moves of the binding do not update it.
            TotalAmount.Text = fs_total.Text
        Catch ex As SqlException
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SQL Error")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "General Error")
        End Try

        Try
            dg.Rows.Clear()
            Conn.Open()
            Dim cmd2 As New SqlDataAdapter(SQLstr_sub_tas, Conn)
            ' DSet2 is not cleared here, so Fill adds to whatever its sub_tas table already holds.
            cmd2.Fill(DSet2, "sub_tas")
            Conn.Close()
            ' With AutoGenerateColumns off, only the designer columns show, each filled through
            ' its DataPropertyName. fs_code1 and id_ky1 are mapped to fields whose names differ
            ' from the column names.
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
            dg.DataSource = DSet2
            dg.DataMember = "sub_tas"
        Catch ex As SqlException
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SQL Error")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "General Error")
        Finally
            Conn.Close()
        End Try
        ' The cell loop runs after binding and numbers column 0 from 1: rows 0, 1 and 2 show 1, 2
        ' and 3.
        unit_count.Text = Val(gerTotal(dg, 5))
        For u As Integer = 0 To dg.RowCount - 1
            dg.Rows(u).Cells(0).Value = u + 1
        Next
    End Sub

    ''' <summary>
    ''' The local f_sumery is a fresh instance that hides the form-level one used by the other
    ''' handlers. Values are copied in, copied back only on OK, and the instance is disposed at the
    ''' end.
    ''' </summary>
    Private Sub Button37_Click_2(sender As Object, e As EventArgs)
        Dim f_sumery As New f_sumery
        f_sumery.fs_total.Text = fs_total.Text
        f_sumery.fs_khasm_p.Text = fs_khasm_p.Text
        f_sumery.f.Text = "tas"
        f_sumery.cash.Text = cash.Text
        f_sumery.net.Text = net.Text
        f_sumery.resale.Text = resale.Text
        f_sumery.pcash.Text = pcash.Text
        f_sumery.back.Text = back.Text

        f_sumery.pcash.Focus()
        If f_sumery.ShowDialog() = DialogResult.OK Then
            ' TotalAmount takes fs_safi from the dialog, not its fs_total.
            TotalAmount.Text = f_sumery.fs_safi.Text
            fs_total.Text = f_sumery.fs_total.Text
            fs_khasm_p.Text = f_sumery.fs_khasm_p.Text
            cash.Text = f_sumery.cash.Text
            net.Text = f_sumery.net.Text
            resale.Text = f_sumery.resale.Text
            pcash.Text = f_sumery.pcash.Text
            back.Text = f_sumery.back.Text
        End If
        f_sumery.Dispose()

    End Sub
    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        sav()
        s_date.EditValue = Date.Today
        s_time.EditValue = Date.Now
        hala.Text = "new"
        hala2.Text = "جديد"
        maxid_tas()
        cleartxt2()
        unit_count.Text = 0
        dg.DataSource = Nothing
        dg.DataMember = Nothing
        dg.Rows.Clear()
        unlok_b()
    End Sub
    ''' <summary>
    ''' Maps function keys to buttons: F5 Button12, F7 Button15, F8 Button14, F9 Button4, F10
    ''' Button6, F11 Button5, F12 Button3 and F2 But7. Escape closes kind_in.
    ''' </summary>
    Private Sub tas_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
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
    Private Sub k_n_nom_KeyDown(sender As Object, e As KeyEventArgs) Handles k_n_nom.KeyDown

        ' Down arrow first clicks But7 when k_n_nom has text, then moves focus to kind_in's first
        ' list item.
        If e.KeyCode = Keys.Down Then
            If k_n_nom.Text.Length > 0 Then
                But7.PerformClick()
            End If
            ' From here on errors are skipped. With an empty list, Items.Item(0) throws and the
            ' selection lines simply do nothing.
            On Error Resume Next
            kind_in.Focus()
            kind_in.ListView1.Items.Item(0).Selected = True
            kind_in.ListView1.Items.Item(0).Focused = True
        End If

    End Sub

    ''' <summary>
    ''' A click in the "edit" column opens kind_prop for the selected row and writes serials, shohna
    ''' and wasf back on OK. A click in any other column only shows the message.
    ''' </summary>
    Private Sub dg_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles dg.CellContentClick

        On Error Resume Next


        If dg.SelectedRows.Count > 0 Then
            ' Returns early when a row or column header is clicked.
            If e.ColumnIndex = -1 Or e.RowIndex = -1 Then Exit Sub

            If dg.Columns(e.ColumnIndex).Name = "edit" Then

                kind_prop.Lbl1.Text = dg.SelectedRows(0).Cells("sf_k_name").Value
                kind_prop.serials.Text = Convert.ToString(dg.SelectedRows(0).Cells("serials").Value)
                kind_prop.shohna.Text = Convert.ToString(dg.SelectedRows(0).Cells("shohna").Value)
                kind_prop.wasf.Text = Convert.ToString(dg.SelectedRows(0).Cells("wasf").Value)


                kind_prop.frm.Text = "edit"
                kind_prop.f.Text = "tas"
                If kind_prop.ShowDialog() = DialogResult.OK Then
                    dg.SelectedRows(0).Cells("serials").Value = kind_prop.serials.Text
                    dg.SelectedRows(0).Cells("shohna").Value = kind_prop.shohna.Text
                    dg.SelectedRows(0).Cells("wasf").Value = kind_prop.wasf.Text
                End If


            Else
                msgbox_f0("اختر صنف للتعديل عليه")
            End If
        End If
    End Sub

    ''' <summary>
    ''' A Tag of "0" means no code is set for the button. Otherwise the Tag text goes into k_n_nom
    ''' and leave_code runs with it, the same as in btuch2 and btuch3.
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
End Class
