' Saves a sales invoice's grid lines to sf_sale, runs the payment summary dialog, and prints the
' receipt. Button3_Click drives the flow. It hands the totals to an f_sumery dialog and, on OK,
' copies the confirmed values back. It then calls sav, prints through the routine that matches
' u_print_kind, and resets the screen for the next invoice. in_sub_fatora stamps inserted rows
' with id_ky.Text, and the print routines read the lines back from sf_sale by that same id_ky, so
' printing has to run before the reset clears the form.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports System.Data
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraReports.UI
Imports System.IO


Partial Public Class touch
    Inherits System.Windows.Forms.Form

#Region "ÿÇ"

    ''' <summary>
    ''' Walks every grid row and acts on the marker in column 20: "new" inserts a line into sf_sale,
    ''' "edit" updates the stored line, and any other value leaves the row untouched. The connection
    ''' is opened and closed around each single statement, so Conn must be closed when this is
    ''' called.
    ''' </summary>
    Sub in_sub_fatora()
        For r As Integer = 0 To dg.RowCount - 1 Step 1
            If dg.Item(20, r).Value = "new" Then


                ' Cells map to columns by index (1 to 17, 21 and 23) plus the named shamel column,
                ' so reordering the grid's columns changes what is stored; fs_code and id_ky come
                ' from the form, not the row.
                Dim _sql As String = "INSERT INTO sf_sale " &
         "(fs_code,sf_k_code,sf_k_name,sf_k_unit_name,sf_raseed,sf_count,sf_sale,sf_khasm_p,sf_khasm_c,sf_total,sf_cost,sf_reph,serials,shohna,tot,wasf,model,sf_tax,sf_b_total,sf_a_total,id_ky,shamel)" &
         "values (@fs_code,@sf_k_code,@sf_k_name,@sf_k_unit_name,@sf_raseed,@sf_count,@sf_sale,@sf_khasm_p,@sf_khasm_c,@sf_total,@sf_cost,@sf_reph,@serials,@shohna,@tot,@wasf,@model,@sf_tax,@sf_b_total,@sf_a_total,@id_ky,@shamel)"
                Dim cmd As SqlCommand = New SqlCommand(_sql, Conn)
                Conn.Open()

                ' The Int parameter converts fs_code.Text when the command runs, so non-numeric
                ' text makes ExecuteNonQuery fail.
                cmd.Parameters.Add("@fs_code", SqlDbType.Int).Value = fs_code.Text
                cmd.Parameters.Add("@sf_k_code", SqlDbType.NVarChar).Value = dg.Item(1, r).Value
                cmd.Parameters.Add("@sf_k_name", SqlDbType.NVarChar).Value = dg.Item(2, r).Value

                cmd.Parameters.Add("@sf_k_unit_name", SqlDbType.NVarChar).Value = dg.Item(3, r).Value
                cmd.Parameters.Add("@sf_raseed", SqlDbType.Decimal).Value = dg.Item(4, r).Value
                cmd.Parameters.Add("@sf_count", SqlDbType.Decimal).Value = dg.Item(5, r).Value

                cmd.Parameters.Add("@sf_sale", SqlDbType.Decimal).Value = dg.Item(6, r).Value
                cmd.Parameters.Add("@sf_b_total", SqlDbType.Decimal).Value = dg.Item(7, r).Value
                cmd.Parameters.Add("@sf_khasm_p", SqlDbType.Decimal).Value = dg.Item(8, r).Value

                cmd.Parameters.Add("@sf_khasm_c", SqlDbType.Decimal).Value = dg.Item(9, r).Value
                cmd.Parameters.Add("@sf_a_total", SqlDbType.Decimal).Value = dg.Item(10, r).Value
                cmd.Parameters.Add("@sf_tax", SqlDbType.Decimal).Value = dg.Item(11, r).Value

                cmd.Parameters.Add("@sf_total", SqlDbType.Decimal).Value = dg.Item(12, r).Value
                cmd.Parameters.Add("@sf_cost", SqlDbType.Decimal).Value = dg.Item(13, r).Value
                cmd.Parameters.Add("@sf_reph", SqlDbType.Decimal).Value = dg.Item(14, r).Value

                cmd.Parameters.Add("@serials", SqlDbType.NVarChar).Value = dg.Item(15, r).Value
                cmd.Parameters.Add("@shohna", SqlDbType.NVarChar).Value = dg.Item(16, r).Value
                cmd.Parameters.Add("@tot", SqlDbType.NVarChar).Value = dg.Item(17, r).Value
                cmd.Parameters.Add("@model", SqlDbType.NVarChar).Value = dg.Item(21, r).Value

                cmd.Parameters.Add("@wasf", SqlDbType.NVarChar).Value = dg.Item(23, r).Value
                cmd.Parameters.Add("@id_ky", SqlDbType.NVarChar).Value = id_ky.Text
                cmd.Parameters.Add("@shamel", SqlDbType.NVarChar).Value = dg.Item("shamel", r).Value

                cmd.ExecuteNonQuery()
                Conn.Close()

            ElseIf dg.Item(20, r).Value = "edit" Then
                Dim cmd2 As New SqlCommand()
                cmd2.Connection = Conn
                cmd2.CommandType = CommandType.Text
                ' Only the quantity, price, discount, tax, total, cost and description fields are
                ' rewritten; code, name, unit, balance, fs_code and id_ky keep their stored
                ' values. The line is located by oto, taken from column 19.
                cmd2.CommandText = "UPDATE sf_sale SET 
                                    sf_count=@sf_count,sf_sale=@sf_sale,sf_b_total=@sf_b_total,sf_khasm_p=@sf_khasm_p,sf_khasm_c=@sf_khasm_c,sf_a_total=@sf_a_total,sf_tax=@sf_tax,sf_total=@sf_total,sf_cost=@sf_cost,sf_reph=@sf_reph,serials=@serials,shohna=@shohna,model=@model,wasf=@wasf,shamel=@shamel WHERE oto=@oto"
                ' Appending "" turns each cell into a string, so a cell holding Nothing is sent as
                ' an empty string rather than left unset.
                cmd2.Parameters.Add("@sf_count", SqlDbType.NVarChar).Value = dg.Item(5, r).Value & ""
                cmd2.Parameters.Add("@sf_sale", SqlDbType.NVarChar).Value = dg.Item(6, r).Value & ""
                cmd2.Parameters.Add("@sf_b_total", SqlDbType.NVarChar).Value = dg.Item(7, r).Value & ""
                cmd2.Parameters.Add("@sf_khasm_p", SqlDbType.NVarChar).Value = dg.Item(8, r).Value & ""
                cmd2.Parameters.Add("@sf_khasm_c", SqlDbType.NVarChar).Value = dg.Item(9, r).Value & ""
                cmd2.Parameters.Add("@sf_a_total", SqlDbType.NVarChar).Value = dg.Item(10, r).Value & ""
                cmd2.Parameters.Add("@sf_tax", SqlDbType.NVarChar).Value = dg.Item(11, r).Value & ""
                cmd2.Parameters.Add("@sf_total", SqlDbType.NVarChar).Value = dg.Item(12, r).Value & ""
                cmd2.Parameters.Add("@sf_cost", SqlDbType.NVarChar).Value = dg.Item(13, r).Value & ""
                cmd2.Parameters.Add("@sf_reph", SqlDbType.NVarChar).Value = dg.Item(14, r).Value & ""
                cmd2.Parameters.Add("@serials", SqlDbType.NVarChar).Value = dg.Item(15, r).Value & ""
                cmd2.Parameters.Add("@shohna", SqlDbType.NVarChar).Value = dg.Item(16, r).Value & ""
                cmd2.Parameters.Add("@model", SqlDbType.NVarChar).Value = dg.Item(21, r).Value & ""
                cmd2.Parameters.Add("@wasf", SqlDbType.NVarChar).Value = dg.Item(23, r).Value & ""
                cmd2.Parameters.Add("@shamel", SqlDbType.NVarChar).Value = dg.Item("shamel", r).Value & ""
                cmd2.Parameters.Add("@oto", SqlDbType.NVarChar).Value = dg.Item(19, r).Value & ""
                Conn.Open()
                cmd2.ExecuteNonQuery()
                Conn.Close()
            End If

        Next

    End Sub


    ''' <summary>
    ''' Each total passes through Val, so the default f_sumery instance gets plain numbers: empty
    ''' text becomes 0 and "12.5x" becomes 12.5. The form is shown modeless.
    ''' </summary>
    Private Sub Button37_Click(sender As Object, e As EventArgs)
        f_sumery.fs_total.Text = Val(fs_total.Text)
        f_sumery.fs_khasm_p.Text = Val(fs_khasm_p.Text)
        f_sumery.fs_khasm_c.Text = Val(fs_khasm_c.Text)
        f_sumery.fs_safi.Text = Val(fs_safi.Text)
        f_sumery.cash.Text = Val(fs_madfo.Text)
        f_sumery.fs_baki.Text = Val(fs_baki.Text)
        f_sumery.Show()

    End Sub

    ''' <summary>
    ''' Opens the default f_sumery instance modally with the totals copied as raw text, unlike
    ''' Button37_Click, which normalizes them with Val.
    ''' </summary>
    Private Sub fs_khasm_c_Click(sender As Object, e As EventArgs) Handles fs_khasm_c.Click
        f_sumery.fs_total.Text = fs_total.Text
        f_sumery.fs_khasm_p.Text = fs_khasm_p.Text
        f_sumery.fs_khasm_c.Text = fs_khasm_c.Text
        f_sumery.fs_safi.Text = fs_safi.Text
        f_sumery.cash.Text = fs_madfo.Text
        f_sumery.fs_baki.Text = fs_baki.Text
        f_sumery.ShowDialog()

    End Sub

    Private Sub Button39_Click(sender As Object, e As EventArgs)
        f_sumery.fs_total.Text = fs_total.Text
        f_sumery.fs_khasm_p.Text = fs_khasm_p.Text
        f_sumery.fs_khasm_c.Text = fs_khasm_c.Text
        f_sumery.fs_safi.Text = fs_safi.Text
        f_sumery.cash.Text = fs_madfo.Text
        f_sumery.fs_baki.Text = fs_baki.Text
        f_sumery.ShowDialog()
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click

        ' For a new invoice when u_cash is set, the whole net amount in fs_safi_a is treated as
        ' paid in cash and the remaining balance is set to 0 before the dialog opens.
        If hala.Text = "new" Then
            If u_cash Then
                fs_madfo.Text = fs_safi_a.Text
                cash.Text = fs_safi_a.Text
                fs_baki.Text = 0
                pcash.Text = fs_safi_a.Text
            End If
        End If
        ' A fresh f_sumery is created here and disposed at the end, so no dialog state carries
        ' over between invoices.
        Dim frm As New f_sumery
        frm.fs_total.Text = fs_total.Text
        frm.fs_khasm_p.Text = fs_khasm_p.Text
        frm.fs_khasm_c.Text = fs_khasm_c.Text
        frm.fs_safi_a.Text = fs_safi_a.Text

        frm.fs_safi.Text = fs_safi.Text
        frm.cash.Text = fs_madfo.Text
        frm.fs_baki.Text = fs_baki.Text
        frm.f.Text = "f_sale"
        ' This overwrites the fs_madfo value assigned to frm.cash a few lines earlier, so the
        ' dialog's cash field ends up holding cash.Text.
        frm.cash.Text = cash.Text
        frm.net.Text = net.Text
        frm.resale.Text = resale.Text
        frm.pcash.Text = pcash.Text
        frm.back.Text = back.Text
        frm.fs_madfo.Text = fs_madfo.Text
        frm.tax.Text = f_tax.Text
        frm.pcash.Focus()

        ' Nothing is saved, printed or reset unless the dialog returns OK; cancelling leaves the
        ' screen exactly as it was.
        If frm.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            TotalAmount.Text = frm.fs_safi_a.Text
            fs_total.Text = frm.fs_total.Text

            fs_khasm_p.Text = frm.fs_khasm_p.Text
            ' CDec needs numeric text here. With "#.00", 0 shows as ".00" and 12.5 shows as
            ' "12.50".
            fs_khasm_c.Text = CDec(frm.fs_khasm_c.Text).ToString("#.00")
            fs_safi.Text = frm.fs_safi.Text
            fs_safi_a.Text = frm.fs_safi_a.Text
            fs_madfo.Text = frm.fs_madfo.Text
            fs_baki.Text = CDec(frm.fs_baki.Text).ToString("#.00")
            cash.Text = frm.cash.Text
            net.Text = frm.net.Text
            resale.Text = frm.resale.Text
            pcash.Text = frm.pcash.Text
            back.Text = frm.back.Text
            ' fs_reph is gerTotal's value for column 14 minus the invoice discount; for example,
            ' 120 and 20 give "100.00".
            fs_reph.Text = (Val(gerTotal(dg, 14)) - Val(NZ(fs_khasm_c.Text))).ToString("#.00")
            c_print = u_print_count
            Dim print_a As Boolean = frm.cprint.Checked

            ' sav runs before printing because the print routines take the invoice lines from
            ' sf_sale, not from the grid.
            sav()
            If print_a = True Then
                ' u_print_kind is compared exactly against these seven labels; any other value
                ' skips printing entirely.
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
            End If

            ' The reset comes after printing because the print routines read fs_code, id_ky, the
            ' dates and the totals from these controls.
            s_date.EditValue = Date.Today
            s_time.EditValue = Date.Now
            hala.Text = "new"
            hala2.Text = "جديد"
            maxid_sales()


            cleartxt2()
            unit_count.Text = 0

            ' The data source is detached before Rows.Clear, because a DataGridView will not clear
            ' rows while it is bound.
            dg.DataSource = Nothing
            dg.DataMember = Nothing
            dg.Rows.Clear()
            unlok_b()
            ac_tax.Checked = nakd_tax
        End If
        ' Runs whatever the dialog returned, releasing the instance created above.
        frm.Dispose()

    End Sub


#Region "ac_print"

    ''' <summary>
    ''' Fills the inv_rol report. The header labels come from the form's current controls and from
    ''' globals, and the detail rows are the sf_sale lines whose id_ky equals id_ky.Text.
    ''' </summary>
    Sub print_invoice()
        Dim report As New inv_rol()
        ' The logo is loaded only when a file exists at logopath, so a missing file leaves the
        ' picture empty instead of failing.
        If File.Exists(logopath) Then


            report.Pic.Image = LogoImage()

        End If
        report.Lbl1.Text = copmpany_a_t
        report.Lbl2.Text = fs_code.Text
        report.XrBar1.Text = fs_code.Text
        report.Lbl3.Text = s_date.Text & " - " & s_time.Text
        report.Lbl11.Text = fs_safi_a.Text
        report.f_tax.Text = f_tax.Text

        report.Lbl8.Text = fs_total.Text


        report.Lbl9.Text = fs_madfo.Text
        report.Lbl10.Text = fs_khasm_c.Text
        report.Lbl12.Text = unit_count.Text

        report.Lbl4.Text = cash.Text
        report.Lbl5.Text = net.Text
        report.Lbl6.Text = fs_baki.Text

        report.Lbl7.Text = resale.Text
        report.user.Text = My.Settings.user_in
        report.ac_name.Text = nakd
        report.Lbl16.Text = eta_t
        report.tax_1.Text = tax_file0

        Dim c_string0 As String = ""

        Dim ds3 As New DataSet
        ' safii is sf_sale minus sf_khasm_c per unit. For example, 50 and 10 on 2 give 45.
        c_string0 = "SELECT * ,sf_sale - sf_khasm_c / sf_count AS safii from  sf_sale "
        c_string0 += " WHERE id_ky = @id_ky"

        ' Conn is not opened here; Fill opens a closed connection itself and closes it again
        ' afterwards.
        Dim da3 As New SqlDataAdapter(c_string0, Conn)
        da3.SelectCommand.Parameters.Add("@id_ky", SqlDbType.NVarChar).Value = id_ky.Text
        ds3.Clear()
        da3.Fill(ds3, "sf_sale")

        report.DataAdapter = da3
        report.DataMember = "sf_sale"
        report.DataSource = ds3

        ' Binding these controls to ds3 columns makes the detail band repeat once per fetched
        ' line. The price cell shows the computed safii, not the stored sf_sale.
        Dim binding_1 As New XRBinding("Text", ds3, "sf_sale.sf_k_name")
        report.sf_k_name.DataBindings.Add(binding_1)
        Dim binding_3 As New XRBinding("Text", ds3, "sf_sale.sf_count")
        report.sf_count.DataBindings.Add(binding_3)
        Dim binding_4 As New XRBinding("Text", ds3, "sf_sale.safii")
        report.sf_sale.DataBindings.Add(binding_4)
        Dim binding_8 As New XRBinding("Text", ds3, "sf_sale.sf_total")
        report.sf_total.DataBindings.Add(binding_8)
        report.PrinterName = u_invoice_printer

        AddHandler report.PrintingSystem.StartPrint, AddressOf ReportOnStartPrint

        ' When tax_ok0 is False, the tax value and X1 are painted white, so they do not show on
        ' paper while the layout keeps their space.
        If tax_ok0 = False Then
            report.f_tax.ForeColor = Color.White
            report.X1.ForeColor = Color.White
        End If
        ' p_v_t selects an on-screen preview; otherwise the report goes straight to the printer
        ' named in u_invoice_printer.
        If p_v_t = True Then
            report.ShowPreview()
        Else
            report.Print()
        End If


    End Sub


    ''' <summary>
    ''' Same steps and data as print_invoice, but filling the inv_rol_2 report; Button3_Click calls
    ''' it for the second label in its list.
    ''' </summary>
    Sub print_invoice_2()
        Dim report As New inv_rol_2()
        If File.Exists(logopath) Then

            report.Pic.Image = LogoImage()

        End If
        report.Lbl1.Text = copmpany_a_t
        report.Lbl2.Text = fs_code.Text
        report.XrBar1.Text = fs_code.Text
        report.Lbl3.Text = s_date.Text & " - " & s_time.Text
        report.Lbl11.Text = fs_safi_a.Text
        report.f_tax.Text = f_tax.Text

        report.Lbl8.Text = fs_total.Text


        report.Lbl9.Text = fs_madfo.Text
        report.Lbl10.Text = fs_khasm_c.Text
        report.Lbl12.Text = unit_count.Text

        report.Lbl4.Text = cash.Text
        report.Lbl5.Text = net.Text
        report.Lbl6.Text = fs_baki.Text

        report.Lbl7.Text = resale.Text
        report.user.Text = My.Settings.user_in
        report.ac_name.Text = nakd
        report.Lbl16.Text = eta_t
        report.tax_1.Text = tax_file0

        Dim c_string0 As String = ""

        Dim ds3 As New DataSet
        ' safii is sf_sale minus sf_khasm_c per unit, as in print_invoice.
        c_string0 = "SELECT * ,sf_sale - sf_khasm_c / sf_count AS safii from  sf_sale "
        c_string0 += " WHERE id_ky = @id_ky"

        Dim da3 As New SqlDataAdapter(c_string0, Conn)
        da3.SelectCommand.Parameters.Add("@id_ky", SqlDbType.NVarChar).Value = id_ky.Text
        ds3.Clear()
        da3.Fill(ds3, "sf_sale")

        report.DataAdapter = da3
        report.DataMember = "sf_sale"
        report.DataSource = ds3

        Dim binding_1 As New XRBinding("Text", ds3, "sf_sale.sf_k_name")
        report.sf_k_name.DataBindings.Add(binding_1)
        Dim binding_3 As New XRBinding("Text", ds3, "sf_sale.sf_count")
        report.sf_count.DataBindings.Add(binding_3)
        Dim binding_4 As New XRBinding("Text", ds3, "sf_sale.safii")
        report.sf_sale.DataBindings.Add(binding_4)
        Dim binding_8 As New XRBinding("Text", ds3, "sf_sale.sf_total")
        report.sf_total.DataBindings.Add(binding_8)
        report.PrinterName = u_invoice_printer

        AddHandler report.PrintingSystem.StartPrint, AddressOf ReportOnStartPrint

        If tax_ok0 = False Then
            report.f_tax.ForeColor = Color.White
            report.X1.ForeColor = Color.White
        End If

        If p_v_t = True Then
            report.ShowPreview()
        Else
            report.Print()
        End If
    End Sub

#End Region



#End Region


End Class
