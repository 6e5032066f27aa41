' Builds and prints A4 sales invoices with DevExpress XtraReports for the sale whose key is in
' id_ky.Text, using four layouts. Each Sub creates a fresh report, fills a DataSet through a
' parameterized SqlDataAdapter on Conn, binds report labels to its columns, sends the report to
' u_invoice_printer and then previews or prints it depending on p_v_t. print_invoice2 and
' print_invoice5 copy header values from the form's controls and read only sf_sale line rows.
' print_invoice3 and print_invoice4 join f_sale to sf_sale, so header columns repeat on every row
' and are bound from data instead.
Imports System.Drawing
Imports System.IO
Imports System.Data
Imports System
Imports System.Data.SqlClient
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraReports
Imports DevExpress.XtraPrinting

Partial Public Class touch
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Header labels show whatever the form's controls hold at call time, while line items are read
    ''' from the database by id_ky.Text, so both must refer to the same sale for the printout to
    ''' agree.
    ''' </summary>
    Sub print_invoice2()

        Dim rep As New inv_a4

        ' When v_hed_1_t is false the logo and company labels are not touched.
        If v_hed_1_t Then


            ' The file check guards the LogoImage call, so a missing logo file leaves Pic without
            ' an assigned image.
            If System.IO.File.Exists(logopath) Then


                rep.Pic.Image = LogoImage()

            End If


            rep.copmpany_a.Text = copmpany_a_t



            rep.copmpany_e.Text = copmpany_e_t

            rep.eta.Text = eta_t
            rep.ete.Text = ete_t
        End If


        rep.fs_code.Text = fs_code.Text


        ' The DBNull test must come first, because passing DBNull to String.IsNullOrEmpty makes VB
        ' convert it to String, which throws InvalidCastException; the same lookup runs up to
        ' three times.
        If Not IsDBNull(DLookup("tax_nom", "acounts", "ac_code= '" & nakd & "'")) Then
            If Not String.IsNullOrEmpty(DLookup("tax_nom", "acounts", "ac_code= '" & nakd & "'")) Then


                ' With a tax number the customer label gets two lines, "code : name" and then the
                ' tax_nom value after its caption.
                rep.ac_name.Text = nakd & " : " & nakd_t & vbNewLine & " رقم ضريبي : " & DLookup("tax_nom", "acounts", "ac_code= '" & nakd & "'").ToString

            Else

                ' A tax_nom that is an empty string prints the same single line as a null one.
                rep.ac_name.Text = nakd & " : " & nakd_t

            End If
        Else

            rep.ac_name.Text = nakd & " : " & nakd_t

        End If

        rep.fs_date.Text = s_date.Text
        rep.fs_total.Text = fs_total.Text
        rep.fs_khasm_c.Text = fs_khasm_c.Text
        rep.fs_madfo.Text = fs_madfo.Text
        rep.fs_baki.Text = fs_baki.Text
        rep.user_name.Text = My.Settings.user_in

        rep.fs_memo.Text = ""

        rep.f_tax.Text = f_tax.Text

        Dim strSQL As String = ""

        Dim m_ds5 As New DataSet


        ' safii is the unit price less the line discount per unit, e.g. sf_sale 10 and sf_khasm_c 4 on 2 give 8.
        strSQL = "SELECT * , sf_sale - sf_khasm_c / sf_count AS safii from  sf_sale "
        ' id_ky.Text is passed as a string parameter rather than concatenated into the query.
        strSQL = strSQL & " WHERE id_ky = @id_ky"

        Dim adapter5 As New SqlDataAdapter(strSQL, Conn)
        adapter5.SelectCommand.Parameters.AddWithValue("@id_ky", id_ky.Text)

        m_ds5.Clear()
        ' The table name "sf_sale" given here is the one that DataMember and every binding path
        ' below depend on, so renaming it means changing them all.
        adapter5.Fill(m_ds5, "sf_sale")
        rep.DataAdapter = adapter5
        rep.DataMember = "sf_sale"
        ' DataSource with DataMember makes the report repeat its detail band once per filled row.
        rep.DataSource = m_ds5
        '-------------------------------------------------------------------------
        Dim bind_sf_k_name As New XRBinding("Text", m_ds5, "sf_sale.sf_k_name")


        rep.sf_k_name.DataBindings.Add(bind_sf_k_name)


        Dim bind_sf_count As New XRBinding("Text", m_ds5, "sf_sale.sf_count")
        rep.sf_count.DataBindings.Add(bind_sf_count)


        Dim bind_safi As New XRBinding("Text", m_ds5, "sf_sale.safii")
        ' The price cell shows the computed safii rather than the raw sf_sale column, so each
        ' printed unit price is already net of the line discount.
        rep.sf_sale.DataBindings.Add(bind_safi)


        Dim bind_sf_a_total As New XRBinding("Text", m_ds5, "sf_sale.sf_a_total")


        rep.sf_a_total.DataBindings.Add(bind_sf_a_total)


        Dim bind_sf_tax As New XRBinding("Text", m_ds5, "sf_sale.sf_tax")


        rep.sf_tax.DataBindings.Add(bind_sf_tax)


        Dim bind_sf_total As New XRBinding("Text", m_ds5, "sf_sale.sf_total")
        rep.sf_total.DataBindings.Add(bind_sf_total)

        rep.PrinterName = u_invoice_printer

        ' The handler is attached to a report created in this call, so repeated printing does not
        ' stack handlers on one object.
        AddHandler rep.PrintingSystem.StartPrint, AddressOf ReportOnStartPrint

        ' True opens a preview window from which the user prints; false sends the report straight
        ' to PrinterName.
        If p_v_t Then
            rep.ShowPreview()
        Else

            rep.Print()


        End If
    End Sub

    ''' <summary>
    ''' Everything printed comes from the joined query except the amount in words, which is taken
    ''' from the form's fs_safi_a control.
    ''' </summary>
    Sub print_invoice3()


        Dim rep As New inv_a4_1
        Dim strSQL As String = ""
        Dim m_ds5 As New DataSet

        strSQL = "SELECT f_sale.fs_code, f_sale.fs_date, f_sale.ac_code, f_sale.ac_name, f_sale.fs_total,f_sale.fs_khasm_p, f_sale.fs_khasm_c, f_sale.fs_safi, f_sale.f_tax, f_sale.fs_safi_a, "
        strSQL = strSQL & "f_sale.fs_madfo, f_sale.fs_baki, sf_sale.sf_k_code, sf_sale.sf_k_name, sf_sale.sf_k_unit_name, sf_sale.sf_count, sf_sale.sf_sale, sf_sale.sf_b_total, sf_sale.sf_khasm_c, "
        ' INNER JOIN returns nothing for a sale with no line rows, so every bound label stays
        ' empty; tax_1 is tax per unit, e.g. sf_tax 6 on sf_count 4 gives 1.5.
        strSQL = strSQL & "sf_sale.sf_a_total, sf_sale.sf_tax, sf_sale.sf_total ,sf_sale.sf_tax/sf_sale.sf_count as tax_1 FROM f_sale INNER JOIN sf_sale ON dbo.f_sale.id_ky = dbo.sf_sale.id_ky "
        strSQL = strSQL & " WHERE f_sale.id_ky = @id_ky"
        Dim adapter5 As New SqlDataAdapter(strSQL, Conn)
        adapter5.SelectCommand.Parameters.AddWithValue("@id_ky", id_ky.Text)

        m_ds5.Clear()
        adapter5.Fill(m_ds5, "sf_sale")
        rep.DataAdapter = adapter5
        rep.DataMember = "sf_sale"
        rep.DataSource = m_ds5
        '-------------------------------------------------------------------------
        Dim bind_fs_code As New XRBinding("Text", m_ds5, "sf_sale.fs_code")
        rep.fs_code.DataBindings.Add(bind_fs_code)

        Dim bind_ac_name As New XRBinding("Text", m_ds5, "sf_sale.ac_name")
        rep.ac_name.DataBindings.Add(bind_ac_name)

        ' The quoted slashes force '/' as separator whatever the current culture uses, e.g. 5
        ' March prints 05/03/yyyy.
        Dim bind_fs_date As New XRBinding("Text", m_ds5, "sf_sale.fs_date", "{0:dd'/'MM'/'yyyy}")
        rep.fs_date.DataBindings.Add(bind_fs_date)

        Dim bind_ac_code As New XRBinding("Text", m_ds5, "sf_sale.ac_code")
        rep.ac_code.DataBindings.Add(bind_ac_code)

        Dim bind_fs_total As New XRBinding("Text", m_ds5, "sf_sale.fs_total")
        rep.fs_total.DataBindings.Add(bind_fs_total)

        Dim bind_fs_khasm_c As New XRBinding("Text", m_ds5, "sf_sale.fs_khasm_c")
        rep.fs_khasm_c.DataBindings.Add(bind_fs_khasm_c)

        Dim bind_fs_safi_a As New XRBinding("Text", m_ds5, "sf_sale.fs_safi_a")
        rep.fs_safi_a.DataBindings.Add(bind_fs_safi_a)

        Dim bind_f_tax As New XRBinding("Text", m_ds5, "sf_sale.f_tax")
        rep.f_tax.DataBindings.Add(bind_f_tax)

        ' CDbl requires fs_safi_a to hold a number, since empty text throws; a zero net amount
        ' leaves the words label unset.
        If CDbl(fs_safi_a.Text) <> 0 Then

            rep.fs_safi_a_text.Text = CON.ConvertToArabic(CDbl(fs_safi_a.Text))

        End If



        Dim bind_sf_k_code As New XRBinding("Text", m_ds5, "sf_sale.sf_k_code")
        rep.sf_k_code.DataBindings.Add(bind_sf_k_code)

        Dim bind_sf_k_unit_name As New XRBinding("Text", m_ds5, "sf_sale.sf_k_unit_name")
        rep.sf_k_unit_name.DataBindings.Add(bind_sf_k_unit_name)

        Dim bind_sf_k_name As New XRBinding("Text", m_ds5, "sf_sale.sf_k_name")
        rep.sf_k_name.DataBindings.Add(bind_sf_k_name)

        Dim bind_sf_count As New XRBinding("Text", m_ds5, "sf_sale.sf_count")
        rep.sf_count.DataBindings.Add(bind_sf_count)

        Dim bind_sf_sale As New XRBinding("Text", m_ds5, "sf_sale.sf_sale")
        rep.sf_sale.DataBindings.Add(bind_sf_sale)

        ' "#.00#" keeps two to three decimals and no leading zero, e.g. 1.5 prints "1.50", 2.1256
        ' prints "2.126" and 0 prints ".00".
        Dim bind_tax_1 As New XRBinding("Text", m_ds5, "sf_sale.tax_1", "{0:#.00#}")
        rep.sf_tax.DataBindings.Add(bind_tax_1)

        Dim bind_sf_total As New XRBinding("Text", m_ds5, "sf_sale.sf_total")
        rep.sf_total.DataBindings.Add(bind_sf_total)

        rep.PrinterName = u_invoice_printer

        AddHandler rep.PrintingSystem.StartPrint, AddressOf ReportOnStartPrint

        If p_v_t Then
            rep.ShowPreview()
        Else

            rep.Print()


        End If
    End Sub
    ''' <summary>
    ''' Runs the same query as print_invoice3 but binds fs_safi and the per-line gross total,
    ''' discount and after-discount amount instead of tax_1, and adds the customer's tax number.
    ''' </summary>
    Sub print_invoice4()


        Dim rep As New inv_a4_2
        Dim strSQL As String = ""
        Dim m_ds5 As New DataSet

        strSQL = "SELECT f_sale.fs_code, f_sale.fs_date, f_sale.ac_code, f_sale.ac_name, f_sale.fs_total,f_sale.fs_khasm_p, f_sale.fs_khasm_c, f_sale.fs_safi, f_sale.f_tax, f_sale.fs_safi_a, "
        strSQL = strSQL & "f_sale.fs_madfo, f_sale.fs_baki, sf_sale.sf_k_code, sf_sale.sf_k_name, sf_sale.sf_k_unit_name, sf_sale.sf_count, sf_sale.sf_sale, sf_sale.sf_b_total, sf_sale.sf_khasm_c, "
        strSQL = strSQL & "sf_sale.sf_a_total, sf_sale.sf_tax, sf_sale.sf_total ,sf_sale.sf_tax/sf_sale.sf_count as tax_1 FROM f_sale INNER JOIN sf_sale ON dbo.f_sale.id_ky = dbo.sf_sale.id_ky "
        strSQL = strSQL & " WHERE f_sale.id_ky = @id_ky"
        Dim adapter5 As New SqlDataAdapter(strSQL, Conn)
        adapter5.SelectCommand.Parameters.AddWithValue("@id_ky", id_ky.Text)

        m_ds5.Clear()
        adapter5.Fill(m_ds5, "sf_sale")
        rep.DataAdapter = adapter5
        rep.DataMember = "sf_sale"
        rep.DataSource = m_ds5
        '-------------------------------------------------------------------------
        Dim bind_fs_code As New XRBinding("Text", m_ds5, "sf_sale.fs_code")
        rep.fs_code.DataBindings.Add(bind_fs_code)

        Dim bind_ac_name As New XRBinding("Text", m_ds5, "sf_sale.ac_name")
        rep.ac_name.DataBindings.Add(bind_ac_name)

        Dim bind_fs_date As New XRBinding("Text", m_ds5, "sf_sale.fs_date", "{0:dd'/'MM'/'yyyy}")
        rep.fs_date.DataBindings.Add(bind_fs_date)

        Dim bind_ac_code As New XRBinding("Text", m_ds5, "sf_sale.ac_code")
        rep.ac_code.DataBindings.Add(bind_ac_code)

        Dim bind_fs_total As New XRBinding("Text", m_ds5, "sf_sale.fs_total")
        rep.fs_total.DataBindings.Add(bind_fs_total)

        Dim bind_fs_khasm_c As New XRBinding("Text", m_ds5, "sf_sale.fs_khasm_c")
        rep.fs_khasm_c.DataBindings.Add(bind_fs_khasm_c)

        Dim bind_fs_safi As New XRBinding("Text", m_ds5, "sf_sale.fs_safi")
        rep.fs_safi.DataBindings.Add(bind_fs_safi)


        Dim bind_fs_safi_a As New XRBinding("Text", m_ds5, "sf_sale.fs_safi_a")
        rep.fs_safi_a.DataBindings.Add(bind_fs_safi_a)

        Dim bind_f_tax As New XRBinding("Text", m_ds5, "sf_sale.f_tax")
        rep.f_tax.DataBindings.Add(bind_f_tax)


        ' The tax number is looked up by the form's nakd rather than the ac_code returned by the
        ' query, with nakd passed as parameter @p0 and the result passed through Nz before it
        ' becomes text.
        rep.tax_nom.Text = Nz(DLookup("tax_nom", "acounts", "ac_code=@p0", nakd))

        If CDbl(fs_safi_a.Text) <> 0 Then

            rep.fs_safi_a_text.Text = CON.ConvertToArabic(CDbl(fs_safi_a.Text))

        End If


        Dim bind_sf_k_code As New XRBinding("Text", m_ds5, "sf_sale.sf_k_code")
        rep.sf_k_code.DataBindings.Add(bind_sf_k_code)

        Dim bind_sf_k_unit_name As New XRBinding("Text", m_ds5, "sf_sale.sf_k_unit_name")
        rep.sf_k_unit_name.DataBindings.Add(bind_sf_k_unit_name)

        Dim bind_sf_k_name As New XRBinding("Text", m_ds5, "sf_sale.sf_k_name")
        rep.sf_k_name.DataBindings.Add(bind_sf_k_name)

        Dim bind_sf_count As New XRBinding("Text", m_ds5, "sf_sale.sf_count")
        rep.sf_count.DataBindings.Add(bind_sf_count)

        Dim bind_sf_sale As New XRBinding("Text", m_ds5, "sf_sale.sf_sale")
        rep.sf_sale.DataBindings.Add(bind_sf_sale)


        Dim bind_sf_b_total As New XRBinding("Text", m_ds5, "sf_sale.sf_b_total")
        rep.sf_b_total.DataBindings.Add(bind_sf_b_total)

        Dim bind_sf_khasm_c As New XRBinding("Text", m_ds5, "sf_sale.sf_khasm_c")
        rep.sf_khasm_c.DataBindings.Add(bind_sf_khasm_c)

        Dim bind_sf_a_total As New XRBinding("Text", m_ds5, "sf_sale.sf_a_total")
        rep.sf_a_total.DataBindings.Add(bind_sf_a_total)


        rep.PrinterName = u_invoice_printer

        AddHandler rep.PrintingSystem.StartPrint, AddressOf ReportOnStartPrint

        If p_v_t Then
            rep.ShowPreview()
        Else

            rep.Print()


        End If
    End Sub

    ''' <summary>
    ''' Same flow as print_invoice2 on the inv_a4_am layout, except that the customer label never
    ''' includes a tax number.
    ''' </summary>
    Sub print_invoice5()

        Dim rep As New inv_a4_am

        If v_hed_1_t Then


            If System.IO.File.Exists(logopath) Then


                rep.Pic.Image = LogoImage()

            End If


            rep.copmpany_a.Text = copmpany_a_t



            rep.copmpany_e.Text = copmpany_e_t

            rep.eta.Text = eta_t
            rep.ete.Text = ete_t
        End If


        rep.fs_code.Text = fs_code.Text



        ' Only code and name are shown here; no tax_nom lookup is made.
        rep.ac_name.Text = nakd & " : " & nakd_t

        rep.fs_date.Text = s_date.Text
        rep.fs_total.Text = fs_total.Text
        rep.fs_khasm_c.Text = fs_khasm_c.Text
        rep.fs_madfo.Text = fs_madfo.Text
        rep.fs_baki.Text = fs_baki.Text
        rep.user_name.Text = My.Settings.user_in

        rep.fs_memo.Text = ""

        rep.f_tax.Text = f_tax.Text

        ' Both labels are always set to 0 here, which VB converts to the text "0".
        rep.r_am_h.Text = 0
        rep.r_am_s.Text = 0
        Dim strSQL As String = ""

        Dim m_ds5 As New DataSet


        ' Subtraction happens after the division, so only the discount is spread over the count,
        ' as in print_invoice2.
        strSQL = "SELECT * , sf_sale - sf_khasm_c / sf_count AS safii from  sf_sale "
        strSQL = strSQL & " WHERE id_ky = @id_ky"

        Dim adapter5 As New SqlDataAdapter(strSQL, Conn)
        adapter5.SelectCommand.Parameters.AddWithValue("@id_ky", id_ky.Text)

        m_ds5.Clear()
        adapter5.Fill(m_ds5, "sf_sale")
        rep.DataAdapter = adapter5
        rep.DataMember = "sf_sale"
        rep.DataSource = m_ds5
        '-------------------------------------------------------------------------
        Dim bind_sf_k_name As New XRBinding("Text", m_ds5, "sf_sale.sf_k_name")


        rep.sf_k_name.DataBindings.Add(bind_sf_k_name)


        Dim bind_sf_count As New XRBinding("Text", m_ds5, "sf_sale.sf_count")
        rep.sf_count.DataBindings.Add(bind_sf_count)


        Dim bind_safi As New XRBinding("Text", m_ds5, "sf_sale.safii")
        ' As in print_invoice2, the unit price cell is bound to the net safii value.
        rep.sf_sale.DataBindings.Add(bind_safi)


        Dim bind_sf_a_total As New XRBinding("Text", m_ds5, "sf_sale.sf_a_total")


        rep.sf_a_total.DataBindings.Add(bind_sf_a_total)


        Dim bind_sf_tax As New XRBinding("Text", m_ds5, "sf_sale.sf_tax")


        rep.sf_tax.DataBindings.Add(bind_sf_tax)


        Dim bind_sf_total As New XRBinding("Text", m_ds5, "sf_sale.sf_total")
        rep.sf_total.DataBindings.Add(bind_sf_total)

        rep.PrinterName = u_invoice_printer

        ' The StartPrint handler is wired the same way as in the other layouts, so print-time
        ' behaviour is shared by all four.
        AddHandler rep.PrintingSystem.StartPrint, AddressOf ReportOnStartPrint

        ' Same preview-or-print switch as the other layouts, driven by p_v_t.
        If p_v_t Then
            rep.ShowPreview()
        Else

            rep.Print()


        End If

    End Sub

End Class
