' Prints sale invoices from the form's current values, assigns the next invoice number, loads a
' saved invoice into the form and its line grid, saves grid edits, and trades totals with a
' summary dialog. The three print routines share one path: fill the report's header cells from
' form fields, query the sf_sale lines for id_ky, bind the detail cells to that result, set the
' printer and copy count, then preview or print. t_Open_f_sale binds the header controls to a
' fresh dataset and fills the shared DSet2, which both the grid and Button36_Click_1 use. Conn is
' shared, and the code that opens it closes it again.
Imports System.Data.SqlClient
Imports System.Management
Imports DevExpress.XtraEditors
Imports DevExpress.XtraReports.UI
Partial Public Class f_sale
    Inherits System.Windows.Forms.Form

    Public Sub print_invoice5()
        ' Under On Error Resume Next a failing statement is skipped and the next one runs, so a
        ' missing cell or a failed query still leads to a preview or print with whatever was
        ' already set.
        On Error Resume Next

        Dim Report As New inv_a4_am
        ' The logo, company names and eta/ete cells are only written when v_hed_1_t is True;
        ' otherwise they keep what the report class gives them.
        If v_hed_1_t = True Then
            ' The logo is only loaded when a file exists at logopath.
            If (System.IO.File.Exists(logopath)) Then
                Report.Pic.Image = LogoImage()
            End If

            CType(Report.copmpany_a, XRTableCell).Text = copmpany_a_t
            CType(Report.copmpany_e, XRTableCell).Text = copmpany_e_t

            CType(Report.eta, XRTableCell).Text = eta_t
            CType(Report.ete, XRTableCell).Text = ete_t

        End If


        CType(Report.fs_code, XRTableCell).Text = fs_code.Text
        ' The customer cell reads code first, then name, for example "120 : Store A".
        CType(Report.ac_name, XRTableCell).Text = ac_code0.Text + " : " + ac_name0.Text
        CType(Report.fs_date, XRTableCell).Text = s_date.Text
        CType(Report.fs_total, XRTableCell).Text = fs_total.Text
        CType(Report.fs_khasm_c, XRTableCell).Text = fs_khasm_c.Text
        CType(Report.fs_madfo, XRTableCell).Text = fs_madfo.Text
        CType(Report.fs_baki, XRTableCell).Text = fs_baki.Text

        CType(Report.user_name, XRTableCell).Text = My.Settings.user_in
        CType(Report.fs_memo, XRTableCell).Text = fs_memo.Text

        CType(Report.f_tax, XRTableCell).Text = f_tax.Text

        CType(Report.r_am_h, XRTableCell).Text = am2.Text
        ' Here r_am_s takes safi_am_0 as it is, while print_invoice6 works it out from the form.
        CType(Report.r_am_s, XRTableCell).Text = Convert.ToString(safi_am_0)
        '----dataset--------------------
        Dim str As String = ""
        Dim DsR As New DataSet
        ' safii is the line price less its discount per unit, for example 100 - 30 / 2 = 85. The item
        ' price cell is bound to it.
        str = "SELECT * , sf_sale - sf_khasm_c / sf_count AS safii from  sf_sale "
        ' The id_ky.Text value is passed as a parameter. A line with sf_count 0 makes the safii
        ' division fail, Fill raises, and the report carries on with no detail rows.
        str += " WHERE id_ky = @id_ky"
        Dim DAR As New SqlDataAdapter(str, Conn)
        DAR.SelectCommand.Parameters.AddWithValue("@id_ky", id_ky.Text)
        DsR.Clear()
        ' The table name "sf_sale" must match DataMember and every "sf_sale.x" binding path below.
        DAR.Fill(DsR, "sf_sale")
        '-------------------------------  

        Report.DataAdapter = DAR
        ' DataMember makes the detail band repeat once per row of the sf_sale table.
        Report.DataMember = "sf_sale"
        Report.DataSource = DsR
        Dim b_k_name As New DevExpress.XtraReports.UI.XRBinding("Text", DsR, "sf_sale.sf_k_name")
        Report.sf_k_name.DataBindings.Add(b_k_name)

        Dim b_sf_count As New DevExpress.XtraReports.UI.XRBinding("Text", DsR, "sf_sale.sf_count")
        Report.sf_count.DataBindings.Add(b_sf_count)
        ' The price cell shows the net unit price safii, not the stored sf_sale price.
        Dim b_sf_sale As New DevExpress.XtraReports.UI.XRBinding("Text", DsR, "sf_sale.safii")
        Report.sf_sale.DataBindings.Add(b_sf_sale)
        Dim b_a_total As New DevExpress.XtraReports.UI.XRBinding("Text", DsR, "sf_sale.sf_a_total")
        Report.sf_a_total.DataBindings.Add(b_a_total)
        Dim b_sf_tax As New DevExpress.XtraReports.UI.XRBinding("Text", DsR, "sf_sale.sf_tax")
        Report.sf_tax.DataBindings.Add(b_sf_tax)
        Dim b_sf_total As New DevExpress.XtraReports.UI.XRBinding("Text", DsR, "sf_sale.sf_total")

        Report.sf_total.DataBindings.Add(b_sf_total)


        '----------------------------execute----------------------------------
        Report.PrinterName = u_invoice_printer


        ' Each call builds a new report, so the handler is attached once per report. It sets the
        ' copy count when printing starts.
        AddHandler Report.PrintingSystem.StartPrint, AddressOf ReportOnStartPrint
        If tax_ok0 = False Then

        End If


        ' p_v_t chooses between an on-screen preview and a direct print to u_invoice_printer.
        If p_v_t Then
            Report.ShowPreview()
        Else
            Report.Print()
        End If

    End Sub

    ''' <summary>
    ''' Follows print_invoice5 with another report layout. It works out r_am_s, reads a label
    ''' caption with DLookup2 and joins kinds_units so that each line also shows that unit's
    ''' k_unit_price3.
    ''' </summary>
    Public Sub print_invoice6()
        On Error Resume Next

        Dim Report As New inv_a4_am_2
        If v_hed_1_t = True Then
            If (System.IO.File.Exists(logopath)) Then
                Report.Pic.Image = LogoImage()
            End If

            CType(Report.copmpany_a, XRTableCell).Text = copmpany_a_t
            CType(Report.copmpany_e, XRTableCell).Text = copmpany_e_t

            CType(Report.eta, XRTableCell).Text = eta_t
            CType(Report.ete, XRTableCell).Text = ete_t

        End If

        CType(Report.fs_code, XRTableCell).Text = fs_code.Text
        CType(Report.ac_name, XRTableCell).Text = ac_code0.Text + " : " + ac_name0.Text
        CType(Report.fs_date, XRTableCell).Text = s_date.Text
        CType(Report.fs_total, XRTableCell).Text = fs_total.Text
        CType(Report.fs_khasm_c, XRTableCell).Text = fs_khasm_c.Text
        CType(Report.fs_madfo, XRTableCell).Text = fs_madfo.Text
        CType(Report.fs_baki, XRTableCell).Text = fs_baki.Text
        CType(Report.user_name, XRTableCell).Text = My.Settings.user_in
        CType(Report.fs_memo, XRTableCell).Text = fs_memo.Text
        CType(Report.f_tax, XRTableCell).Text = f_tax.Text
        CType(Report.r_am_h, XRTableCell).Text = am2.Text
        ' Val reads the leading number of each text and gives 0 for text that is not numeric. For
        ' example am2 "500" and fs_baki "120" give 380.
        CType(Report.r_am_s, XRTableCell).Text = (Val(am2.Text) - Val(fs_baki.Text))

        ' Convert.ToString turns a Nothing result into empty text, so the label is blanked rather
        ' than raising.
        CType(Report.lbl_sale3_1, XRControl).Text = Convert.ToString(DLookup2("lbl_sale3", "prop"))


        '----dataset--------------------
        Dim str As String = ""
        Dim DsR As New DataSet
        str = " SELECT sf_sale.oto, sf_sale.fs_code, sf_sale.sf_k_code, sf_sale.sf_k_name, sf_sale.sf_k_unit_name, sf_sale.sf_count, sf_sale.sf_sale, sf_sale.sf_b_total, sf_sale.sf_khasm_p "
        str += ",sf_sale.sf_khasm_c,sf_sale.sf_a_total, sf_sale.sf_tax, sf_sale.sf_total, sf_sale.sf_sale - sf_sale.sf_khasm_c / sf_sale.sf_count AS safii, kinds_units.k_unit_price3 "
        ' The join needs both the item code and the unit name to match. A sale line with no
        ' matching kinds_units row drops out of the printout, and a line with several matches
        ' prints more than once.
        str += " From sf_sale INNER JOIN dbo.kinds_units ON dbo.sf_sale.sf_k_code = dbo.kinds_units.k_code AND dbo.sf_sale.sf_k_unit_name = dbo.kinds_units.k_unit_name "

        str += " WHERE sf_sale.id_ky = @id_ky"
        Dim DAR As New SqlDataAdapter(str, Conn)
        DAR.SelectCommand.Parameters.AddWithValue("@id_ky", id_ky.Text)
        DsR.Clear()
        DAR.Fill(DsR, "sf_sale")
        '-------------------------------  

        Report.DataAdapter = DAR
        Report.DataMember = "sf_sale"
        Report.DataSource = DsR
        Dim b_k_name As New DevExpress.XtraReports.UI.XRBinding("Text", DsR, "sf_sale.sf_k_name")
        Report.sf_k_name.DataBindings.Add(b_k_name)

        Dim b_sf_count As New DevExpress.XtraReports.UI.XRBinding("Text", DsR, "sf_sale.sf_count")
        Report.sf_count.DataBindings.Add(b_sf_count)
        Dim b_sf_sale As New DevExpress.XtraReports.UI.XRBinding("Text", DsR, "sf_sale.safii")
        Report.sf_sale.DataBindings.Add(b_sf_sale)
        Dim b_a_total As New DevExpress.XtraReports.UI.XRBinding("Text", DsR, "sf_sale.sf_a_total")
        Report.sf_a_total.DataBindings.Add(b_a_total)
        Dim b_sf_tax As New DevExpress.XtraReports.UI.XRBinding("Text", DsR, "sf_sale.sf_tax")
        Report.sf_tax.DataBindings.Add(b_sf_tax)
        Dim b_sf_total As New DevExpress.XtraReports.UI.XRBinding("Text", DsR, "sf_sale.sf_total")
        Report.sf_total.DataBindings.Add(b_sf_total)
        Dim b_k_unit_price3 As New DevExpress.XtraReports.UI.XRBinding("Text", DsR, "sf_sale.k_unit_price3")
        ' lbl_sale3_2 repeats per line with the matching unit's k_unit_price3.
        Report.lbl_sale3_2.DataBindings.Add(b_k_unit_price3)

        '----------------------------------------------------------------------


        Report.PrinterName = u_invoice_printer


        AddHandler Report.PrintingSystem.StartPrint, AddressOf ReportOnStartPrint
        If tax_ok0 = False Then

        End If


        If p_v_t Then
            Report.ShowPreview()
        Else
            Report.Print()
        End If

    End Sub
    ''' <summary>
    ''' Follows the same path with the inv_netaq layout. It adds the taz header cell, puts the
    ''' customer code on its own line under the name, and prints each item's description under its
    ''' name.
    ''' </summary>
    Public Sub print_invoice7()
        On Error Resume Next

        Dim Report As New inv_netaq
        If v_hed_1_t = True Then
            If (System.IO.File.Exists(logopath)) Then
                Report.Pic.Image = LogoImage()
            End If

            CType(Report.copmpany_a, XRTableCell).Text = copmpany_a_t
            CType(Report.copmpany_e, XRTableCell).Text = copmpany_e_t

            CType(Report.eta, XRTableCell).Text = eta_t
            CType(Report.ete, XRTableCell).Text = ete_t
            CType(Report.taz, XRTableCell).Text = taz_t
        End If

        CType(Report.fs_code, XRTableCell).Text = fs_code.Text
        ' The name comes first, then a new line with a label followed by the account code.
        CType(Report.ac_name, XRTableCell).Text = ac_name0.Text + vbNewLine + "رقم: " + ac_code0.Text
        CType(Report.fs_date, XRTableCell).Text = s_date.Text
        CType(Report.fs_total, XRTableCell).Text = fs_total.Text
        CType(Report.fs_khasm_c, XRTableCell).Text = fs_khasm_c.Text
        CType(Report.fs_madfo, XRTableCell).Text = fs_madfo.Text
        CType(Report.fs_baki, XRTableCell).Text = fs_baki.Text
        CType(Report.user_name, XRTableCell).Text = My.Settings.user_in
        CType(Report.fs_memo, XRTableCell).Text = fs_memo.Text
        CType(Report.f_tax, XRTableCell).Text = f_tax.Text

        '----dataset--------------------
        Dim str As String = ""
        Dim DsR As New DataSet
        ' disk puts the item name and its description on separate lines. A NULL wasf is taken
        ' as empty text, so the item name still prints.
        str = " SELECT sf_sale.oto,sf_sale.wasf ,sf_sale.fs_code, sf_sale.sf_k_code, sf_sale.sf_k_name, sf_sale.sf_k_name +  CHAR(13) + ISNULL(sf_sale.wasf, '') as disk,sf_sale.sf_k_unit_name  , sf_sale.sf_count, sf_sale.sf_sale, sf_sale.sf_b_total, sf_sale.sf_khasm_p "
        str += ",sf_sale.sf_khasm_c,sf_sale.sf_a_total, sf_sale.sf_tax, sf_sale.sf_total, sf_sale.sf_sale - sf_sale.sf_khasm_c / sf_sale.sf_count AS safii, kinds_units.k_unit_price3 "
        str += " From sf_sale INNER JOIN dbo.kinds_units ON dbo.sf_sale.sf_k_code = dbo.kinds_units.k_code AND dbo.sf_sale.sf_k_unit_name = dbo.kinds_units.k_unit_name "


        str += " WHERE sf_sale.id_ky = @id_ky"
        Dim DAR As New SqlDataAdapter(str, Conn)
        DAR.SelectCommand.Parameters.AddWithValue("@id_ky", id_ky.Text)
        DsR.Clear()
        DAR.Fill(DsR, "sf_sale")
        '-------------------------------  
        Report.DataAdapter = DAR
        Report.DataMember = "sf_sale"
        Report.DataSource = DsR
        ' The item cell is bound to disk, not to sf_k_name, so the description added in the query
        ' prints too.
        Dim b_k_name As New DevExpress.XtraReports.UI.XRBinding("Text", DsR, "sf_sale.disk")

        Report.sf_k_name.DataBindings.Add(b_k_name)

        Dim b_sf_count As New DevExpress.XtraReports.UI.XRBinding("Text", DsR, "sf_sale.sf_count")
        Report.sf_count.DataBindings.Add(b_sf_count)
        Dim b_sf_sale As New DevExpress.XtraReports.UI.XRBinding("Text", DsR, "sf_sale.safii")
        Report.sf_sale.DataBindings.Add(b_sf_sale)
        Dim b_a_total As New DevExpress.XtraReports.UI.XRBinding("Text", DsR, "sf_sale.sf_a_total")
        Report.sf_a_total.DataBindings.Add(b_a_total)
        Dim b_sf_tax As New DevExpress.XtraReports.UI.XRBinding("Text", DsR, "sf_sale.sf_tax")
        Report.sf_tax.DataBindings.Add(b_sf_tax)
        Dim b_sf_total As New DevExpress.XtraReports.UI.XRBinding("Text", DsR, "sf_sale.sf_total")
        Report.sf_total.DataBindings.Add(b_sf_total)
        '----------------------------execute----------------------------------
        Report.PrinterName = u_invoice_printer
        AddHandler Report.PrintingSystem.StartPrint, AddressOf ReportOnStartPrint
        If tax_ok0 = False Then
        End If
        If p_v_t Then
            Report.ShowPreview()
        Else
            Report.Print()
        End If
    End Sub
    ''' <summary>
    ''' Runs as each report starts printing and sets the copy count from c_print. CShort throws if
    ''' c_print can't be converted to a Short.
    ''' </summary>
    Private Sub ReportOnStartPrint(ByVal sender As Object, ByVal e As DevExpress.XtraPrinting.PrintDocumentEventArgs)

        e.PrintDocument.PrinterSettings.Copies = CShort(c_print)

    End Sub
    ''' <summary>
    ''' Puts the next invoice number into fs_code, one above the highest numeric fs_code, counted
    ''' only within curnt_year when u_separeat is the text "True".
    ''' </summary>
    Sub maxid_sales()
        Try
            Dim str As String
            ' This is a case-sensitive string comparison, so "true" selects the query over all
            ' years.
            If u_separeat = "True" Then
                ' CONVERT to INT makes the maximum numeric, so "10" ranks above "9", where a text
                ' maximum would return "9". A non-numeric fs_code makes the query fail, and the
                ' Catch clears fs_code and shows the error.
                str = "SELECT max(CONVERT(INT, fs_code)) as id FROM f_sale  where yr = @yr"
            Else
                str = "Select max(CONVERT(INT, fs_code)) As id FROM f_sale"
            End If
            Dim cmd_cod As New SqlCommand(str, Conn)
            ' @yr is added in both branches; the query without a WHERE ignores it.
            cmd_cod.Parameters.AddWithValue("@yr", CStr(curnt_year))
            ' ExecuteReader needs an open connection, unlike Fill. The reader is closed before
            ' Conn, and the Catch closes Conn on failure.
            Conn.Open()
            Dim cod_Reader As SqlDataReader = cmd_cod.ExecuteReader()
            cod_Reader.Read()
            ' The maximum is NULL when no f_sale row matches, and NZ is applied before adding 1.
            ' For example a maximum of 41 gives "42".
            fs_code.Text = CStr(NZ(cod_Reader.Item("id")) + 1)
            cod_Reader.Close()
            Conn.Close()


        Catch ex As Exception
            Conn.Close()
            fs_code.Text = ""
            MsgBox(ex.Message, MsgBoxStyle.Critical, "General Error")
        End Try

    End Sub

    ''' <summary>
    ''' Loads invoice id_ky by binding every header control to a row of a new dataset. It then fills
    ''' DSet2 with its lines and binds the grid, numbers the rows and totals the quantities.
    ''' </summary>
    Public Sub t_Open_f_sale()

        Try
            Dim ds As New DataSet
            ' SQLstr_f_sale must declare @id_ky, which is taken from the current text of id_ky.
            Dim Da As New SqlDataAdapter(SQLstr_f_sale, Conn)
            Da.SelectCommand.Parameters.AddWithValue("@id_ky", id_ky.Text)
            ds.Clear()
            ' The table is named "f_slae", and each binding path below must use that exact name.
            Da.Fill(ds, "f_slae")
            ' DataBindings.Add throws ArgumentException when a control already has a binding for
            ' the same property, so a second call without clearing the bindings lands in the
            ' general Catch.
            oto.DataBindings.Add("Text", ds, "f_slae.oto")
            fs_code.DataBindings.Add("text", ds, "f_slae.fs_code")
            s_date.DataBindings.Add("EditValue", ds, "f_slae.fs_date")
            s_time.DataBindings.Add("EditValue", ds, "f_slae.fs_time")
            box_name.DataBindings.Add("text", ds, "f_slae.box_name")
            stor_name.DataBindings.Add("Text", ds, "f_slae.stor_name")
            mandop.DataBindings.Add("Text", ds, "f_slae.mandop")
            fs_ref.DataBindings.Add("Text", ds, "f_slae.fs_ref")
            ac_code0.DataBindings.Add("Text", ds, "f_slae.ac_code")
            ac_name0.DataBindings.Add("Text", ds, "f_slae.ac_name")
            fs_pmethod.DataBindings.Add("EditValue", ds, "f_slae.fs_pmethod")
            fs_total.DataBindings.Add("Text", ds, "f_slae.fs_total")
            fs_khasm_p.DataBindings.Add("Text", ds, "f_slae.fs_khasm_p")
            fs_khasm_c.DataBindings.Add("Text", ds, "f_slae.fs_khasm_c")
            fs_safi.DataBindings.Add("Text", ds, "f_slae.fs_safi")
            f_tax.DataBindings.Add("Text", ds, "f_slae.f_tax")
            fs_safi_a.DataBindings.Add("Text", ds, "f_slae.fs_safi_a")
            fs_madfo.DataBindings.Add("Text", ds, "f_slae.fs_madfo")
            fs_baki.DataBindings.Add("Text", ds, "f_slae.fs_baki")
            fs_tak.DataBindings.Add("Text", ds, "f_slae.fs_tak")
            fs_reph.DataBindings.Add("Text", ds, "f_slae.fs_reph")
            fs_memo.DataBindings.Add("Text", ds, "f_slae.fs_memo")
            user_add.DataBindings.Add("Text", ds, "f_slae.user_add")
            date_add.DataBindings.Add("Text", ds, "f_slae.date_add")
            user_mod.DataBindings.Add("Text", ds, "f_slae.user_mod")
            date_mod.DataBindings.Add("Text", ds, "f_slae.date_mod")
            cash.DataBindings.Add("Text", ds, "f_slae.cash")
            net.DataBindings.Add("Text", ds, "f_slae.net")
            resale.DataBindings.Add("Text", ds, "f_slae.resale")
            pcash.DataBindings.Add("Text", ds, "f_slae.pcash")
            back.DataBindings.Add("Text", ds, "f_slae.back")
            f_hala.DataBindings.Add("Text", ds, "f_slae.f_hala")
            ' After binding, id_ky.Text shows the loaded row's value, and the line query at 343
            ' uses it.
            id_ky.DataBindings.Add("Text", ds, "f_slae.id_ky")
            Toggo.DataBindings.Add("EditValue", ds, "f_slae.shamel")
            ' Single quotes in the account code are doubled, so a code with an apostrophe can't
            ' break the string literal.
            ac_tax.Checked = DLookup("tax", "acounts", "ac_code ='" & ac_code0.Text.Replace("'", "''") & "'")


            ' TotalAmount is copied once here and does not follow later edits to fs_safi_a.
            TotalAmount.Text = fs_safi_a.Text
        Catch sqlex As SqlException
            MsgBox(sqlex.Message, MsgBoxStyle.Critical, "SQL Error")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "General Error")
        End Try
        Try

            ' Only the grid's rows are cleared. Fill adds to DSet2's sf_sale table, the same table
            ' Button36_Click_1 saves from.
            dg.Rows.Clear()
            Dim daark As SqlDataAdapter

            ' Conn is opened explicitly, so Fill leaves it open. The Finally closes it even when
            ' Fill fails.
            Conn.Open()


            daark = New SqlDataAdapter(SQLstr_sf_sale, Conn)
            daark.SelectCommand.Parameters.AddWithValue("@id_ky", id_ky.Text)
            daark.Fill(DSet2, "sf_sale")
            Conn.Close()

            ' Columns are not generated, so the designer's columns are mapped by index. Column 0
            ' holds the row number set below, and columns 19 and 20 are not mapped here.
            dg.AutoGenerateColumns = False
            dg.Columns(1).DataPropertyName = ("sf_k_code")

            dg.Columns(2).DataPropertyName = ("sf_k_name")
            dg.Columns(3).DataPropertyName = ("sf_k_unit_name")
            dg.Columns(4).DataPropertyName = ("sf_raseed")
            dg.Columns(5).DataPropertyName = ("sf_count")
            dg.Columns(6).DataPropertyName = ("sf_sale")
            dg.Columns(7).DataPropertyName = ("sf_b_total")
            dg.Columns(8).DataPropertyName = ("sf_khasm_p")
            dg.Columns(9).DataPropertyName = ("sf_khasm_c")
            dg.Columns(10).DataPropertyName = ("sf_a_total")
            dg.Columns(11).DataPropertyName = ("sf_tax")
            dg.Columns(12).DataPropertyName = ("sf_total")
            dg.Columns(13).DataPropertyName = ("sf_cost")
            dg.Columns(14).DataPropertyName = ("sf_reph")
            dg.Columns(15).DataPropertyName = ("serials")
            dg.Columns(16).DataPropertyName = ("shohna")
            dg.Columns(17).DataPropertyName = ("tot")
            dg.Columns(18).DataPropertyName = ("fs_code")
            dg.Columns(21).DataPropertyName = ("model")
            dg.Columns(22).DataPropertyName = ("edit")
            dg.Columns(23).DataPropertyName = ("wasf")
            ' These two columns are found by name rather than by index.
            dg.Columns("id_ky1").DataPropertyName = ("id_ky")
            dg.Columns("shamel").DataPropertyName = ("shamel")
            dg.DataSource = DSet2
            dg.DataMember = "sf_sale"
        Catch sqlex As SqlException
            MsgBox(sqlex.Message, MsgBoxStyle.Critical, "SQL Error")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "General Error")
        Finally
            Conn.Close()
        End Try

        ' unit_count is the total of column 5, which is bound to sf_count.
        unit_count.Text = Val(gerTotal(dg, 5))

        ' Numbers the rows 1..n in column 0. This runs after binding, so each load numbers them
        ' again.
        For I As Integer = 0 To dg.RowCount - 1

            dg.Rows(I).Cells(0).Value = I + 1

        Next


    End Sub


    ''' <summary>
    ''' Writes the grid's changes in DSet2 back to sf_sale. SqlCommandBuilder builds the update,
    ''' insert and delete commands from the select in SQLstr_sf_sale.
    ''' </summary>
    Private Sub Button36_Click_1(sender As Object, e As EventArgs)


        Dim ds1 As New DataSet
        Dim ds2 As New DataSet
        Dim daa As SqlDataAdapter

        daa = New SqlDataAdapter(SQLstr_sf_sale, Conn)
        daa.SelectCommand.Parameters.AddWithValue("@id_ky", id_ky.Text)
        Dim cb As SqlCommandBuilder = New SqlCommandBuilder(daa)
        ' Commits the row still being edited in the grid, so HasChanges and GetChanges include it.
        Me.BindingContext(DSet2, "sf_sale").EndCurrentEdit()
        If DSet2.HasChanges Then
            ds1 = DSet2.GetChanges
            ' Modified, added and deleted rows are sent as separate batches, in that order.
            ds2 = ds1.GetChanges(DataRowState.Modified)
            If Not ds2 Is Nothing Then
                daa.Update(ds2.Tables(0))
            End If

            ds2 = ds1.GetChanges(DataRowState.Added)
            If Not ds2 Is Nothing Then
                daa.Update(ds2.Tables(0))

            End If
            ds2 = ds1.GetChanges(DataRowState.Deleted)
            If Not ds2 Is Nothing Then
                daa.Update(ds2.Tables(0))

            End If


            ' AcceptChanges marks every row unchanged, so a second click sends nothing again.
            DSet2.AcceptChanges()
        End If

        ' The success message shows whether or not anything was saved.
        MsgBox("تم الحفظ بنجاح..", MsgBoxStyle.Information)


    End Sub

    ''' <summary>
    ''' Opens the summary dialog with the invoice totals and payment fields. Only on OK does it copy
    ''' the edited values back and work out fs_reph again.
    ''' </summary>
    Private Sub Button37_Click_2(sender As Object, e As EventArgs)

        Dim f_sumery As New f_sumery
        f_sumery.fs_total.Text = fs_total.Text
        f_sumery.fs_khasm_p.Text = fs_khasm_p.Text
        f_sumery.fs_khasm_c.Text = fs_khasm_c.Text

        f_sumery.fs_safi_a.Text = fs_safi_a.Text


        f_sumery.fs_safi.Text = fs_safi.Text


        f_sumery.cash.Text = fs_madfo.Text


        f_sumery.fs_baki.Text = fs_baki.Text
        f_sumery.f.Text = "f_sale"
        f_sumery.cash.Text = cash.Text
        f_sumery.net.Text = net.Text
        f_sumery.resale.Text = resale.Text
        f_sumery.pcash.Text = pcash.Text
        f_sumery.back.Text = back.Text
        f_sumery.fs_madfo.Text = fs_madfo.Text
        f_sumery.tax.Text = f_tax.Text
        f_sumery.pcash.Focus()

        ' On Cancel or close the form's values are left as they were.
        If f_sumery.ShowDialog() = DialogResult.OK Then


            TotalAmount.Text = f_sumery.fs_safi_a.Text
            fs_total.Text = f_sumery.fs_total.Text
            fs_khasm_p.Text = f_sumery.fs_khasm_p.Text
            ' The "#.00" format gives two decimals, so 12.5 becomes "12.50" and 0 becomes ".00".
            ' Text that is empty or not numeric makes CDec throw.
            fs_khasm_c.Text = CDec(f_sumery.fs_khasm_c.Text).ToString("#.00")


            fs_safi.Text = f_sumery.fs_safi.Text


            fs_safi_a.Text = f_sumery.fs_safi_a.Text
            fs_madfo.Text = f_sumery.fs_madfo.Text
            fs_baki.Text = CDec(f_sumery.fs_baki.Text).ToString("#.00")


            cash.Text = f_sumery.cash.Text
            net.Text = f_sumery.net.Text
            resale.Text = f_sumery.resale.Text
            pcash.Text = f_sumery.pcash.Text
            back.Text = f_sumery.back.Text
            ' The total of grid column 14 (sf_reph) minus the invoice discount. For example 200 -
            ' 35 gives "165.00".
            fs_reph.Text = (Val(gerTotal(dg, 14)) - Val(NZ(fs_khasm_c.Text))).ToString("#.00")

        End If
        ' A form shown with ShowDialog is not disposed when it closes, so it is disposed here.
        f_sumery.Dispose()
    End Sub

End Class
