' Loads a sale invoice into the form, works out the next invoice number, writes grid edits back to
' the database, runs the payment-summary dialog and prints invoices as DevExpress reports. The
' invoice header is loaded into its own DataSet and bound one control at a time. The lines go into
' the shared DSet2, which is bound to dg and saved again by Button36_Click_1 through the same
' SQLstr_sf_sale query. Starting a new invoice always follows the same steps: sav, fresh date and
' time, the next code from maxid_sales, cleared fields and an unbound grid. Function keys call the
' same handlers as the buttons.
Imports System.Data.SqlClient
Imports DevExpress.XtraReports.UI
Partial Public Class touch
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds the A4 "a4_3" invoice. Header and totals are copied from the form's text boxes, the
    ''' lines are read from sf_sale for the current id_ky and bound to the report cells, and then
    ''' the report is either previewed or sent to the printer.
    ''' </summary>
    Public Sub print_invoice6()

        Dim f As New inv_a4_am_2

        ' When v_hed_1_t is false, the logo and company fields keep whatever the report layout
        ' already holds.
        If v_hed_1_t = True Then

            ' The logo loads only if the file at logopath exists, so a missing file leaves the
            ' picture empty instead of raising an error.
            If System.IO.File.Exists(logopath) Then
                f.Pic.Image = LogoImage()
            End If
            f.copmpany_a.Text = copmpany_a_t
            f.copmpany_e.Text = copmpany_e_t
            f.eta.Text = eta_t
            f.ete.Text = ete_t

        End If

        f.fs_code.Text = fs_code.Text
        f.ac_name.Text = nakd & " : " & nakd_t
        f.fs_date.Text = s_date.Text
        f.fs_total.Text = fs_total.Text
        f.fs_khasm_c.Text = fs_khasm_c.Text
        f.fs_madfo.Text = fs_madfo.Text
        f.fs_baki.Text = fs_baki.Text
        f.user_name.Text = My.Settings.user_in
        f.fs_memo.Text = ""

        f.f_tax.Text = f_tax.Text
        ' r_am_h is fixed at zero and r_am_s is the remaining balance negated. The fs_baki text is
        ' converted to a number implicitly, so a balance of 150 prints as -150, and non-numeric
        ' text raises a conversion error.
        f.r_am_h.Text = 0
        f.r_am_s.Text = 0 - fs_baki.Text

        f.lbl_sale3_1.Text = DLookup2("lbl_sale3", "prop")


        Dim sql2 As String = ""

        Dim Ds As New DataSet
        Dim Da As SqlDataAdapter

        ' id_ky goes in as the @id_ky parameter rather than being pasted into the SQL text.
        sql2 = " SELECT sf_sale.oto, sf_sale.fs_code, sf_sale.sf_k_code, sf_sale.sf_k_name, sf_sale.sf_k_unit_name, sf_sale.sf_count, sf_sale.sf_sale, sf_sale.sf_b_total, sf_sale.sf_khasm_p "
        ' safii is the unit price net of the line's cash discount per unit, so a line with sf_sale 100
        ' and sf_khasm_c 20 on 2 prints 90. The inner join leaves out any line whose code and unit have
        ' no kinds_units row.
        sql2 += ",sf_sale.sf_khasm_c,sf_sale.sf_a_total, sf_sale.sf_tax, sf_sale.sf_total, sf_sale.sf_sale - sf_sale.sf_khasm_c / sf_sale.sf_count AS safii, kinds_units.k_unit_price3 "
        sql2 &= " From sf_sale INNER JOIN dbo.kinds_units ON dbo.sf_sale.sf_k_code = dbo.kinds_units.k_code AND dbo.sf_sale.sf_k_unit_name = dbo.kinds_units.k_unit_name "
        sql2 &= " WHERE sf_sale.id_ky = @id_ky"

        ' Conn is not opened here because Fill opens a closed connection itself and closes it
        ' again afterwards.
        Da = New SqlDataAdapter(sql2, Conn)
        Da.SelectCommand.Parameters.AddWithValue("@id_ky", id_ky.Text)

        Ds.Clear()
        Da.Fill(Ds, "sf_sale")

        ' The table name "sf_sale" used in Fill must match the report's DataMember and the
        ' "sf_sale." prefix of every binding path below.
        f.DataAdapter = Da
        f.DataMember = "sf_sale"
        f.DataSource = Ds

        'bind controls to table columns
        Dim sf_k_name As New XRBinding("Text", Ds, "sf_sale.sf_k_name")
        f.sf_k_name.DataBindings.Add(sf_k_name)

        Dim sf_count As New XRBinding("Text", Ds, "sf_sale.sf_count")
        f.sf_count.DataBindings.Add(sf_count)

        ' The price cell shows the computed safii column rather than the stored sf_sale value.
        Dim sf_sale As New XRBinding("Text", Ds, "sf_sale.safii")
        f.sf_sale.DataBindings.Add(sf_sale)

        Dim sf_a_total As New XRBinding("Text", Ds, "sf_sale.sf_a_total")
        f.sf_a_total.DataBindings.Add(sf_a_total)

        Dim sf_tax As New XRBinding("Text", Ds, "sf_sale.sf_tax")
        f.sf_tax.DataBindings.Add(sf_tax)

        Dim sf_total As New XRBinding("Text", Ds, "sf_sale.sf_total")
        f.sf_total.DataBindings.Add(sf_total)

        ' k_unit_price3 comes from the joined kinds_units row.
        Dim lbl_sale3 As New XRBinding("Text", Ds, "sf_sale.k_unit_price3")
        f.lbl_sale3_2.DataBindings.Add(lbl_sale3)

        f.PrinterName = u_invoice_printer

        ' The copy count is set when printing starts, so it also applies when the user prints from
        ' the preview window.
        AddHandler f.PrintingSystem.StartPrint, AddressOf ReportOnStartPrint

        If p_v_t = True Then
            f.ShowPreview()
        Else
            f.Print()
        End If

    End Sub
    ''' <summary>
    ''' Sets the number of copies from c_print, which Button5_Click and Button8_Click fill from
    ''' u_print_count before they print.
    ''' </summary>
    Private Sub ReportOnStartPrint(ByVal sender As Object, ByVal e As DevExpress.XtraPrinting.PrintDocumentEventArgs)
        e.PrintDocument.PrinterSettings.Copies = c_print
    End Sub
    ''' <summary>
    ''' Sets fs_code to the highest numeric fs_code plus one. When u_separeat is the string "True",
    ''' only rows of curnt_year are counted, so numbering restarts each year. For codes "7", "12"
    ''' and "9", CONVERT(INT) gives 12 and the next code is 13; a text comparison would have picked
    ''' "9".
    ''' </summary>
    Public Sub maxid_sales()

        Try
            Dim sql1 As String
            If u_separeat = "True" Then
                sql1 = "SELECT max(CONVERT(INT, fs_code)) as id FROM f_sale  where yr = @yr"
            Else
                sql1 = "Select max(CONVERT(INT, fs_code)) As id FROM f_sale"
            End If

            Dim cmd1 As New SqlCommand(sql1, Conn)
            If u_separeat = "True" Then
                cmd1.Parameters.AddWithValue("@yr", CStr(curnt_year))
            End If
            ' Conn is opened explicitly because ExecuteReader, unlike the adapter fills, needs an
            ' open connection.
            Conn.Open()
            Dim dr1 As SqlDataReader
            dr1 = cmd1.ExecuteReader()
            dr1.Read()
            ' If no row matches, MAX returns NULL, which goes through NZ before 1 is added.
            fs_code.Text = NZ(dr1.Item("id")) + 1
            dr1.Close()
            Conn.Close()

        Catch ex As Exception
            Conn.Close()
            fs_code.Text = ""
            MsgBox(ex.Message, MsgBoxStyle.Critical, "General Error")
            Exit Sub

        End Try
    End Sub
    ''' <summary>
    ''' Opens an invoice. It fills a new DataSet from SQLstr_f_sale and binds each header control to
    ''' a column, so the controls show that table's current row. It then loads the lines into DSet2,
    ''' maps the grid columns, sums the quantities and numbers the rows.
    ''' </summary>
    Public Sub t_Open_f_sale()

        Try

            Dim DS As New DataSet
            Dim DA As New SqlDataAdapter(SQLstr_f_sale, Conn)

            DS.Clear()
            ' "f_slae" is the table name that every binding path below refers to.
            DA.Fill(DS, "f_slae")

            ' Binding a property that already has a binding throws an error, so these controls
            ' must have no bindings on these properties when this runs; otherwise the General
            ' Error message appears.
            With oto
                .DataBindings.Add("Text", DS, "f_slae.oto")
            End With

            With fs_code
                .DataBindings.Add("text", DS, "f_slae.fs_code")
            End With

            ' The date and time editors bind EditValue rather than Text.
            With s_date
                .DataBindings.Add("EditValue", DS, "f_slae.fs_date")
            End With

            With s_time
                .DataBindings.Add("EditValue", DS, "f_slae.fs_time")
            End With

            With fs_total
                .DataBindings.Add("Text", DS, "f_slae.fs_total")
            End With

            With fs_khasm_p
                .DataBindings.Add("Text", DS, "f_slae.fs_khasm_p")
            End With

            With fs_khasm_c
                .DataBindings.Add("Text", DS, "f_slae.fs_khasm_c")
            End With

            With fs_safi
                .DataBindings.Add("Text", DS, "f_slae.fs_safi")
            End With

            With f_tax
                .DataBindings.Add("Text", DS, "f_slae.f_tax")
            End With


            With fs_safi_a
                .DataBindings.Add("Text", DS, "f_slae.fs_safi_a")
            End With

            With fs_madfo
                .DataBindings.Add("Text", DS, "f_slae.fs_madfo")
            End With

            With fs_baki
                .DataBindings.Add("Text", DS, "f_slae.fs_baki")
            End With

            With fs_tak
                .DataBindings.Add("Text", DS, "f_slae.fs_tak")
            End With

            With fs_reph
                .DataBindings.Add("Text", DS, "f_slae.fs_reph")
            End With

            With user_add
                .DataBindings.Add("Text", DS, "f_slae.user_add")
            End With

            With date_add
                .DataBindings.Add("Text", DS, "f_slae.date_add")
            End With

            With user_mod
                .DataBindings.Add("Text", DS, "f_slae.user_mod")
            End With

            With date_mod
                .DataBindings.Add("Text", DS, "f_slae.date_mod")
            End With

            With cash
                .DataBindings.Add("Text", DS, "f_slae.cash")
            End With

            With net
                .DataBindings.Add("Text", DS, "f_slae.net")
            End With

            With resale
                .DataBindings.Add("Text", DS, "f_slae.resale")
            End With

            With pcash
                .DataBindings.Add("Text", DS, "f_slae.pcash")
            End With

            With back
                .DataBindings.Add("Text", DS, "f_slae.back")
            End With

            With id_ky
                .DataBindings.Add("Text", DS, "f_slae.id_ky")
            End With

            ' TotalAmount is copied once and is not bound, so it changes again only when a handler
            ' sets it, as the summary dialogs do.
            TotalAmount.Text = fs_safi_a.Text

        Catch Sqlex As SqlException
            MsgBox(Sqlex.Message, MsgBoxStyle.Critical, "SQL Error")

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "General Error")

        End Try
        Try

            dg.Rows.Clear()

            Conn.Open()
            Dim Dadg As New SqlDataAdapter(SQLstr_sf_sale, Conn)
            ' DSet2 is the dataset Button36_Click_1 later takes its changes from.
            Dadg.Fill(DSet2, "sf_sale")
            Conn.Close()

            ' With automatic columns off, only the designer's columns show, and each one is mapped
            ' to a field by position. Column 0 is left for the row number set below, and columns
            ' 19 and 20 get no mapping here.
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
            dg.Columns("id_ky1").DataPropertyName = "id_ky"
            dg.Columns("shamel").DataPropertyName = "shamel"

            dg.DataSource = (DSet2)
            dg.DataMember = ("sf_sale")

        Catch Sqlex As SqlException
            MsgBox(Sqlex.Message, MsgBoxStyle.Critical, "SQL Error")

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "General Error")

        Finally
            Conn.Close()
        End Try
        ' unit_count is gerTotal over column 5, which is bound to sf_count.
        unit_count.Text = Val(gerTotal(dg, 5))

        ' Column 0 gets a 1-based serial number after binding, so a grid of three rows shows 1, 2
        ' and 3.
        Dim RCount_minus_one As Integer = dg.RowCount - 1
        For i As Integer = 0 To RCount_minus_one
            dg.Rows.Item(i).Cells(0).Value = i + 1
        Next
    End Sub

    ''' <summary>
    ''' Writes grid edits in DSet2 back through a command builder built on SQLstr_sf_sale.
    ''' EndCurrentEdit first commits the row being edited so it counts as a change. Updates run in
    ''' the order modified, added, deleted, and AcceptChanges then marks every row unchanged so a
    ''' later save does not send them again. An exception from Update is not caught here, and it
    ''' skips AcceptChanges and the message.
    ''' </summary>
    Private Sub Button36_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Dim DS As New DataSet
        Dim ChangeDS As New DataSet
        Dim da As New SqlDataAdapter(SQLstr_sf_sale, Conn)
        Dim cb As New SqlCommandBuilder(da)

        BindingContext(DSet2, "sf_sale").EndCurrentEdit()

        If DSet2.HasChanges Then
            ChangeDS = DSet2.GetChanges()
            DS = ChangeDS.GetChanges(DataRowState.Modified)

            If Not DS Is Nothing Then
                da.Update(DS.Tables(0))
            End If

            DS = ChangeDS.GetChanges(DataRowState.Added)

            If Not DS Is Nothing Then
                da.Update(DS.Tables(0))
            End If

            DS = ChangeDS.GetChanges(DataRowState.Deleted)

            If Not DS Is Nothing Then
                da.Update(DS.Tables(0))
            End If

            DSet2.AcceptChanges()
        End If
        MsgBox("تم الحفظ بنجاح..", MsgBoxStyle.Information + MsgBoxStyle.OkOnly)


    End Sub
    ''' <summary>
    ''' Opens f_sumery with the current totals and, on OK, copies them back, with TotalAmount taken
    ''' from fs_safi_a. F.cash is first given fs_madfo and then overwritten with cash, so the dialog
    ''' opens showing cash.
    ''' </summary>
    Private Sub Button37_Click_2(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim F As New f_sumery
        F.fs_total.Text = fs_total.Text
        ' CDbl raises an error when f_tax is empty or not numeric.
        F.tax.Text = CDbl(f_tax.Text)

        F.fs_khasm_p.Text = fs_khasm_p.Text

        F.fs_khasm_c.Text = fs_khasm_c.Text
        F.fs_safi.Text = fs_safi.Text

        F.fs_safi_a.Text = fs_safi_a.Text
        F.cash.Text = fs_madfo.Text
        F.fs_baki.Text = fs_baki.Text

        F.f.Text = "f_sale"
        F.cash.Text = cash.Text
        F.net.Text = net.Text
        F.resale.Text = resale.Text
        F.pcash.Text = pcash.Text
        F.back.Text = back.Text

        F.fs_madfo.Text = fs_madfo.Text

        F.fs_khasm_c.Focus()

        If F.ShowDialog() = Windows.Forms.DialogResult.OK Then
            TotalAmount.Text = F.fs_safi_a.Text
            fs_total.Text = F.fs_total.Text
            fs_khasm_p.Text = F.fs_khasm_p.Text
            fs_khasm_c.Text = F.fs_khasm_c.Text
            fs_safi.Text = F.fs_safi.Text
            fs_safi_a.Text = F.fs_safi_a.Text
            fs_madfo.Text = F.fs_madfo.Text
            fs_baki.Text = F.fs_baki.Text
            cash.Text = F.cash.Text
            net.Text = F.net.Text
            resale.Text = F.resale.Text
            pcash.Text = F.pcash.Text
            back.Text = F.back.Text
        End If
        ' The dialog is disposed only after its values have been read back.
        F.Dispose()

    End Sub
    ''' <summary>
    ''' F10 runs this. It saves the current invoice through sav and then prepares a new one.
    ''' maxid_sales runs after sav, so the new code takes the saved invoice into account.
    ''' </summary>
    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        sav()
        s_date.EditValue = Date.Today
        s_time.EditValue = DateTime.Now
        hala.Text = "new"
        hala2.Text = "جديد"
        maxid_sales()
        cleartxt2()
        unit_count.Text = 0

        ' DataSource is cleared before Rows.Clear, because WinForms refuses to clear the rows of a
        ' grid bound to data.
        dg.DataSource = Nothing
        dg.DataMember = Nothing
        dg.Rows.Clear()

        unlok_b()


    End Sub


    ''' <summary>
    ''' The form sees these keys only when KeyPreview is on. F8 to F12 fire the same handlers as
    ''' clicking the buttons.
    ''' </summary>
    Private Sub touch_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        If e.KeyCode = Keys.F8 Then
            Button14.PerformClick()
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

        ' Escape closes the kind_in item picker.
        If e.KeyCode = Keys.Escape Then
            kind_in.Close()
        End If
        ' As in f_sale: F2 item picker, F3 item information, F6 payment details, F10 new.
        If e.KeyCode = Keys.F2 Then But7_Click(sender, e)
        If e.KeyCode = Keys.F3 Then Button13_Click(sender, e)
        If e.KeyCode = Keys.F6 Then Button37_Click_2(sender, e)
        If e.KeyCode = Keys.F10 Then Button6.PerformClick()
    End Sub

    ''' <summary>
    ''' Clicking the "edit" column opens kind_prop with the selected row's serials, shohna and wasf,
    ''' and writes them back to the grid on OK. The values come from the first selected row, not
    ''' from e.RowIndex. Convert.ToString turns a DBNull cell into an empty string. On Error Resume
    ''' Next moves past any failing statement.
    ''' </summary>
    Private Sub dg_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dg.CellContentClick
        On Error Resume Next
        If dg.SelectedRows.Count > 0 Then
            If e.ColumnIndex = -1 Or e.RowIndex = -1 Then
                Exit Sub
            End If

            If dg.Columns(e.ColumnIndex).Name = "edit" Then
                kind_prop.Lbl1.Text = dg.SelectedRows(0).Cells("sf_k_name").Value
                kind_prop.serials.Text = Convert.ToString(dg.SelectedRows(0).Cells("serials").Value)
                kind_prop.shohna.Text = Convert.ToString(dg.SelectedRows(0).Cells("shohna").Value)
                kind_prop.wasf.Text = Convert.ToString(dg.SelectedRows(0).Cells("wasf").Value)
                kind_prop.frm.Text = "edit"
                kind_prop.f.Text = "f_sale"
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
    Private Sub Button7_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MsgBox(Me.Name)
    End Sub

    ''' <summary>
    ''' Places kind_in so its right edge lines up with k_n_nom's and its top sits three field
    ''' heights plus 5 below k_n_nom's top. For k_n_nom at Left 100, Width 200 and kind_in Width
    ''' 250, Left becomes 50. Focus goes back to k_n_nom so typing can continue.
    ''' </summary>
    Private Sub CheckButton1_CheckedChanged_2(ByVal sender As System.Object, ByVal e As System.EventArgs)
        kind_in.Left = k_n_nom.Left + k_n_nom.Width - kind_in.Width
        kind_in.Top = k_n_nom.Top + k_n_nom.Height * 3 + 5
        kind_in.s1.Text = k_n_nom.Text
        kind_in.stor_name0.Text = My.Settings.default_stor
        kind_in.f.Text = "touch"
        kind_in.fill_all_kinds()
        kind_in.Show()
        k_n_nom.Focus()
    End Sub

    Private Sub Button7_Click_2(ByVal sender As System.Object, ByVal e As System.EventArgs)
        print_invoice()
    End Sub

    ''' <summary>
    ''' F2 runs this. It does the same as CheckButton1_CheckedChanged_2: it positions kind_in, hands
    ''' it the typed text and the default store, then fills and shows it.
    ''' </summary>
    Private Sub But7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        kind_in.Left = k_n_nom.Left + k_n_nom.Width - kind_in.Width
        kind_in.Top = k_n_nom.Top + k_n_nom.Height * 3 + 5
        kind_in.s1.Text = k_n_nom.Text
        kind_in.stor_name0.Text = My.Settings.default_stor
        kind_in.f.Text = "touch"
        kind_in.fill_all_kinds()
        kind_in.Show()
        k_n_nom.Focus()
    End Sub
    ''' <summary>
    ''' F11 runs this. It sets the copy count, then picks the print routine by an exact match on the
    ''' u_print_kind text. Any other value prints nothing.
    ''' </summary>
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        c_print = u_print_count
        If u_print_kind = "ورقة رول" Then
            print_invoice()

        ElseIf u_print_kind = "ورقة رول2" Then
            print_invoice_2()

        ElseIf u_print_kind = "ورقة كاملة a4" Then
            print_invoice2()

        ElseIf u_print_kind = "طباعة نقطية A4" Then
            print_invoice3()

        ElseIf u_print_kind = "طباعة نقطية A4-2" Then
            print_invoice4()

        ElseIf u_print_kind = "ورقة كاملة a4_2" Then
            print_invoice5()

        ElseIf u_print_kind = "ورقة كاملة a4_3" Then
            print_invoice6()
        End If
    End Sub
    ''' <summary>
    ''' Works like Button37_Click_2, but it focuses pcash, does not pass fs_safi_a, and sets
    ''' TotalAmount from fs_safi. On OK it saves and prints only if cprint is checked. It then
    ''' resets the form for a new invoice in the same order as Button6_Click.
    ''' </summary>
    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim F As New f_sumery
        F.fs_total.Text = fs_total.Text
        F.fs_khasm_p.Text = fs_khasm_p.Text

        F.fs_khasm_c.Text = fs_khasm_c.Text
        F.fs_safi.Text = fs_safi.Text
        F.cash.Text = fs_madfo.Text
        F.fs_baki.Text = fs_baki.Text

        F.f.Text = "f_sale"
        F.cash.Text = cash.Text
        F.net.Text = net.Text
        F.resale.Text = resale.Text
        F.pcash.Text = pcash.Text
        F.back.Text = back.Text
        F.fs_madfo.Text = fs_madfo.Text
        F.tax.Text = f_tax.Text

        F.pcash.Focus()

        If F.ShowDialog() = Windows.Forms.DialogResult.OK Then
            TotalAmount.Text = F.fs_safi.Text
            fs_total.Text = F.fs_total.Text
            fs_khasm_p.Text = F.fs_khasm_p.Text
            fs_khasm_c.Text = F.fs_khasm_c.Text
            fs_safi.Text = F.fs_safi.Text
            fs_madfo.Text = F.fs_madfo.Text
            fs_baki.Text = F.fs_baki.Text
            cash.Text = F.cash.Text
            net.Text = F.net.Text
            resale.Text = F.resale.Text
            pcash.Text = F.pcash.Text
            back.Text = F.back.Text

            c_print = u_print_count
            Dim p As Boolean = F.cprint.Checked
            sav()
            If p = True Then
                print_invoice()
            End If

            s_date.EditValue = Date.Today
            s_time.EditValue = DateTime.Now
            hala.Text = "new"
            hala2.Text = "جديد"
            maxid_sales()
            cleartxt2()
            unit_count.Text = 0
            dg.DataSource = Nothing
            dg.DataMember = Nothing
            dg.Rows.Clear()
            unlok_b()
        End If
        F.Dispose()
    End Sub

    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MsgBox(dg(17, 0).Value)
        MsgBox(dg("setu", 0).Value)
    End Sub

    ''' <summary>
    ''' rep0 is fs_reph plus the cash discount, added as numbers, so fs_reph 30 and fs_khasm_c 5
    ''' give 35. CDbl raises an error if fs_reph is empty.
    ''' </summary>
    Private Sub Button9_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)
        reph_in.rep1.Text = Val(fs_reph.Text)
        reph_in.rep0.Text = CDbl(fs_reph.Text) + fs_khasm_c.Text
        reph_in.Show()
    End Sub

    ''' <summary>
    ''' Every cell-formatting event sets the same two grid-wide row colors again, so the result is
    ''' the same as setting them once.
    ''' </summary>
    Private Sub dg_CellFormatting(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellFormattingEventArgs) Handles dg.CellFormatting
        With dg
            .RowsDefaultCellStyle.BackColor = Color.Gainsboro
            .AlternatingRowsDefaultCellStyle.BackColor = Color.GhostWhite
        End With

    End Sub

End Class
