Imports System.Data.SqlClient
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraReports.UI

Partial Public Class f_purch
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Saves the invoice in the mode held in hala: "new" inserts the header and its lines, "edit"
    ''' updates the header by oto and sends the grid changes through a data adapter.
    ''' </summary>
    Public Sub sav()
        If dg.RowCount = 0 Then
            msgbox_f0("لا يمكن حفظ فاتورة لا تحتوي على أصناف")
            Return
        End If

        If hala.Text = "new" Then
            maxid_sales()
            id_ky.Text = fs_code.Text & "-1-" & Year(s_date.EditValue)
            Try
                If String.IsNullOrEmpty(ac_code0.Text) Then
                    ac_code0.Text = 0
                End If
                Dim SQLstr As String = "INSERT INTO f_purch (fs_code,fs_date,fs_time,box_name,stor_name,mandop,fs_ref,ac_code,ac_name,fs_pmethod,fs_total,fs_khasm_p,fs_khasm_c,fs_safi,fs_madfo,fs_baki,fs_tak,fs_reph,fs_memo,user_add,date_add,cash,net,resale,pcash,back,f_hala,f_tax,fs_safi_a,box_code,net_code,resale_code,tax_code,erad_code,khasm_code,yr,branch_id,id_ky,gor_id,gor_id_ky,lok,unit_count)values (@fs_code,@fs_date,@fs_time,@box_name,@stor_name,@mandop,@fs_ref,@ac_code,@ac_name,@fs_pmethod,@fs_total,@fs_khasm_p,@fs_khasm_c,@fs_safi,@fs_madfo,@fs_baki,@fs_tak,@fs_reph,@fs_memo,@user_add,@date_add,@cash,@net,@resale,@pcash,@back,@f_hala,@f_tax,@fs_safi_a,@box_code,@net_code,@resale_code,@tax_code,@erad_code,@khasm_code,@yr,@branch_id,@id_ky,@gor_id,@gor_id_ky,@lok,@unit_count)"
                Dim scom As New SqlCommand(SQLstr, Conn)
                Conn.Open()
                scom.Parameters.Add("@fs_code", SqlDbType.Int).Value = fs_code.Text
                scom.Parameters.Add("@fs_date", SqlDbType.Date).Value = s_date.EditValue
                scom.Parameters.Add("@fs_time", SqlDbType.Time).Value = DateTime.Now.TimeOfDay()
                scom.Parameters.Add("@box_name", SqlDbType.NVarChar).Value = box_name.Text
                scom.Parameters.Add("@stor_name", SqlDbType.NVarChar).Value = stor_name.Text
                scom.Parameters.Add("@mandop", SqlDbType.NVarChar).Value = mandop.Text
                scom.Parameters.Add("@fs_ref", SqlDbType.NVarChar).Value = fs_ref.Text
                scom.Parameters.Add("@ac_code", SqlDbType.NVarChar).Value = ac_code0.Text
                scom.Parameters.Add("@ac_name", SqlDbType.NVarChar).Value = ac_name0.Text
                scom.Parameters.Add("@fs_pmethod", SqlDbType.NVarChar).Value = fs_pmethod.Text
                scom.Parameters.Add("@fs_total", SqlDbType.Decimal).Value = fs_total.Text
                scom.Parameters.Add("@fs_khasm_p", SqlDbType.Decimal).Value = fs_khasm_p.Text
                scom.Parameters.Add("@fs_khasm_c", SqlDbType.Decimal).Value = fs_khasm_c.Text
                scom.Parameters.Add("@fs_safi", SqlDbType.Decimal).Value = fs_safi.Text
                scom.Parameters.Add("@f_tax", SqlDbType.NVarChar).Value = f_tax.Text
                scom.Parameters.Add("@fs_safi_a", SqlDbType.Decimal).Value = fs_safi_a.Text
                scom.Parameters.Add("@fs_madfo", SqlDbType.Decimal).Value = fs_madfo.Text
                scom.Parameters.Add("@fs_baki", SqlDbType.Decimal).Value = fs_baki.Text
                scom.Parameters.Add("@fs_tak", SqlDbType.Decimal).Value = fs_tak.Text
                scom.Parameters.Add("@fs_reph", SqlDbType.Decimal).Value = fs_reph.Text
                scom.Parameters.Add("@fs_memo", SqlDbType.NVarChar).Value = fs_memo.Text
                scom.Parameters.Add("@user_add", SqlDbType.NVarChar).Value = My.Settings.user_in
                scom.Parameters.Add("@date_add", SqlDbType.DateTime).Value = DateTime.Now
                scom.Parameters.Add("@cash", SqlDbType.Decimal).Value = cash.Text
                scom.Parameters.Add("@net", SqlDbType.Decimal).Value = net.Text
                scom.Parameters.Add("@resale", SqlDbType.Decimal).Value = resale.Text
                scom.Parameters.Add("@pcash", SqlDbType.Decimal).Value = pcash.Text
                scom.Parameters.Add("@back", SqlDbType.Decimal).Value = back.Text
                scom.Parameters.Add("@f_hala", SqlDbType.NVarChar).Value = f_hala.Text
                scom.Parameters.Add("@box_code", SqlDbType.NVarChar).Value = DLookup("ac_code", "acounts", "ac_name=@p0 and ac_kind='صندوق'", box_name.Text) & ""
                scom.Parameters.Add("@net_code", SqlDbType.NVarChar).Value = p_net_code & ""
                scom.Parameters.Add("@resale_code", SqlDbType.NVarChar).Value = ac_code0.Text
                scom.Parameters.Add("@tax_code", SqlDbType.NVarChar).Value = p_tax_code & ""
                scom.Parameters.Add("@erad_code", SqlDbType.NVarChar).Value = p_erad_code & ""
                scom.Parameters.Add("@khasm_code", SqlDbType.NVarChar).Value = p_khasm_code & ""
                scom.Parameters.Add("@yr", SqlDbType.Int).Value = Year(s_date.EditValue)
                scom.Parameters.Add("@branch_id", SqlDbType.Int).Value = c_Branch_Id
                scom.Parameters.Add("@id_ky", SqlDbType.NVarChar).Value = id_ky.Text
                scom.Parameters.Add("@gor_id", SqlDbType.Int).Value = 0
                scom.Parameters.Add("@gor_id_ky", SqlDbType.NVarChar).Value = ""
                scom.Parameters.Add("@lok", SqlDbType.Int).Value = False
                scom.Parameters.Add("@unit_count", SqlDbType.Decimal).Value = Val(unit_count.Text)
                Dim i As Integer = scom.ExecuteNonQuery()
                If i Then
                    Conn.Close()
                    in_sub_fatora()
                    ' Card sale prices follow the lines whose new price differs, unless Toggo says not to.
                    Button16_Click(Nothing, Nothing)
                    msgbox_f0("تم حفظ الفاتورة بنجاح ")
                End If
                Conn.Close()
            Catch ex As Exception
                msgbox_f0("حدث خطأ غير معروف أثناء تخزين البيانات يرجى التدقيق والمحاوله مره أخرى ")
                Conn.Close()
            End Try

        ElseIf hala.Text = "edit" Then
            Try
                Dim cmd As New SqlCommand
                cmd.Connection = Conn
                cmd.CommandType = CommandType.Text
                cmd.CommandText = "UPDATE f_purch SET box_name=@box_name,stor_name=@stor_name,mandop=@mandop,fs_ref=@fs_ref,ac_code=@ac_code,ac_name=@ac_name,fs_pmethod=@fs_pmethod,fs_total=@fs_total,fs_khasm_p=@fs_khasm_p,fs_khasm_c=@fs_khasm_c,fs_safi=@fs_safi,fs_safi_a=@fs_safi_a,fs_madfo=@fs_madfo,fs_baki=@fs_baki,fs_tak=@fs_tak,cash=@cash,net=@net,resale=@resale,pcash=@pcash,back=@back,fs_reph=@fs_reph,fs_memo=@fs_memo,f_hala=@f_hala,f_tax=@f_tax,user_mod=@user_mod,date_mod=@date_mod,box_code=@box_code,net_code=@net_code,resale_code=@resale_code,tax_code=@tax_code,erad_code=@erad_code,khasm_code=@khasm_code,fs_date=@fs_date,unit_count=@unit_count WHERE oto=@oto"
                cmd.Parameters.AddWithValue("@box_name", box_name.Text)
                cmd.Parameters.AddWithValue("@stor_name", stor_name.Text)
                cmd.Parameters.AddWithValue("@mandop", mandop.Text)
                cmd.Parameters.AddWithValue("@fs_ref", fs_ref.Text)
                cmd.Parameters.AddWithValue("@ac_code", ac_code0.Text)
                cmd.Parameters.AddWithValue("@ac_name", ac_name0.Text)
                cmd.Parameters.AddWithValue("@fs_pmethod", fs_pmethod.EditValue & "")
                cmd.Parameters.AddWithValue("@fs_total", Val(fs_total.Text))
                cmd.Parameters.AddWithValue("@fs_khasm_p", Val(fs_khasm_p.Text))
                cmd.Parameters.AddWithValue("@fs_khasm_c", Val(fs_khasm_c.Text))
                cmd.Parameters.AddWithValue("@fs_safi", Val(fs_safi.Text))
                cmd.Parameters.AddWithValue("@fs_safi_a", Val(fs_safi_a.Text))
                cmd.Parameters.AddWithValue("@fs_madfo", Val(fs_madfo.Text))
                cmd.Parameters.AddWithValue("@fs_baki", Val(fs_baki.Text))
                cmd.Parameters.AddWithValue("@fs_tak", Val(fs_tak.Text))
                cmd.Parameters.AddWithValue("@cash", Val(cash.Text))
                cmd.Parameters.AddWithValue("@net", Val(net.Text))
                cmd.Parameters.AddWithValue("@resale", Val(resale.Text))
                cmd.Parameters.AddWithValue("@pcash", Val(pcash.Text))
                cmd.Parameters.AddWithValue("@back", Val(back.Text))
                cmd.Parameters.AddWithValue("@fs_reph", Val(fs_reph.Text))
                cmd.Parameters.AddWithValue("@fs_memo", fs_memo.Text)
                cmd.Parameters.AddWithValue("@f_hala", f_hala.Text)
                cmd.Parameters.AddWithValue("@f_tax", Val(f_tax.Text))
                cmd.Parameters.AddWithValue("@user_mod", My.Settings.user_in & "")
                cmd.Parameters.Add("@date_mod", SqlDbType.DateTime).Value = DateTime.Now
                cmd.Parameters.AddWithValue("@box_code", DLookup("ac_code", "acounts", "ac_name=@p0 and ac_kind='صندوق'", box_name.Text) & "")
                cmd.Parameters.AddWithValue("@net_code", p_net_code & "")
                cmd.Parameters.AddWithValue("@resale_code", ac_code0.Text)
                cmd.Parameters.AddWithValue("@tax_code", p_tax_code & "")
                cmd.Parameters.AddWithValue("@erad_code", p_erad_code & "")
                cmd.Parameters.AddWithValue("@khasm_code", p_khasm_code & "")
                cmd.Parameters.Add("@fs_date", SqlDbType.Date).Value = s_date.EditValue
                cmd.Parameters.AddWithValue("@unit_count", Val(unit_count.Text))
                cmd.Parameters.AddWithValue("@oto", oto.Text)
                Conn.Open()
                cmd.ExecuteNonQuery()
                Conn.Close()
            Catch ex As Exception
                msgbox_f0("حدث خطأ 01 غير معروف أثناء تخزين البيانات يرجى التدقيق والمحاوله مره أخرى ")
                Conn.Close()
                Return
            End Try

            Try
                Dim MyDs As New DataSet
                Dim myds_changes As New DataSet
                Dim adapter_sub_purch As New SqlDataAdapter(SQLstr_sub_purch, Conn)
                adapter_sub_purch.SelectCommand.Parameters.AddWithValue("@id_ky", id_ky.Text)
                Dim cb As New SqlCommandBuilder(adapter_sub_purch)
                Me.BindingContext(DSet2, "sub_purch").EndCurrentEdit()
                If DSet2.HasChanges = True Then
                    myds_changes = DSet2.GetChanges
                    For Each st As DataRowState In New DataRowState() {DataRowState.Modified, DataRowState.Added, DataRowState.Deleted}
                        MyDs = myds_changes.GetChanges(st)
                        If MyDs IsNot Nothing Then adapter_sub_purch.Update(MyDs.Tables(0))
                    Next
                    DSet2.AcceptChanges()
                End If
            Catch ex As Exception
                msgbox_f0("حدث خطأ 02 غير معروف أثناء تخزين البيانات يرجى التدقيق والمحاوله مره أخرى ")
                Conn.Close()
            End Try
            Button16_Click(Nothing, Nothing)
            msgbox_f0("تم حفظ الفاتورة بنجاح ")
        End If
    End Sub

    ''' <summary>
    ''' Writes each grid row by its state in column 20 (setu): "new" rows are inserted under the
    ''' header's fs_code and id_ky, "edit" rows are updated by oto_sf (column 19).
    ''' </summary>
    Public Sub in_sub_fatora()
        Try
            For i2 As Integer = 0 To dg.RowCount - 1
                If dg.Item(20, i2).Value = "new" Then
                    Dim SQLstr As String = "INSERT INTO sub_purch (fs_code,sf_k_code,sf_k_name,sf_k_unit_name,sf_raseed,sf_count,sf_sale,sf_khasm_p,sf_khasm_c,sf_total,sf_cost,sf_reph,serials,shohna,tot,wasf,model,sf_tax,sf_b_total,sf_a_total,id_ky,new_sale,dev,up_d)values (@fs_code,@sf_k_code,@sf_k_name,@sf_k_unit_name,@sf_raseed,@sf_count,@sf_sale,@sf_khasm_p,@sf_khasm_c,@sf_total,@sf_cost,@sf_reph,@serials,@shohna,@tot,@wasf,@model,@sf_tax,@sf_b_total,@sf_a_total,@id_ky,@new_sale,@dev,@up_d)"
                    Dim scom As New SqlCommand(SQLstr, Conn)
                    Conn.Open()
                    scom.Parameters.Add("@fs_code", SqlDbType.Int).Value = fs_code.Text
                    scom.Parameters.Add("@sf_k_code", SqlDbType.NVarChar).Value = dg.Item(1, i2).Value & ""
                    scom.Parameters.Add("@sf_k_name", SqlDbType.NVarChar).Value = dg.Item(2, i2).Value & ""
                    scom.Parameters.Add("@sf_k_unit_name", SqlDbType.NVarChar).Value = dg.Item(3, i2).Value & ""
                    scom.Parameters.Add("@sf_raseed", SqlDbType.Decimal).Value = Val(dg.Item(4, i2).Value)
                    scom.Parameters.Add("@sf_count", SqlDbType.Decimal).Value = Val(dg.Item(5, i2).Value)
                    scom.Parameters.Add("@sf_sale", SqlDbType.Decimal).Value = Val(dg.Item(6, i2).Value)
                    scom.Parameters.Add("@sf_b_total", SqlDbType.Decimal).Value = Val(dg.Item(7, i2).Value)
                    scom.Parameters.Add("@sf_khasm_p", SqlDbType.Decimal).Value = Val(dg.Item(8, i2).Value)
                    scom.Parameters.Add("@sf_khasm_c", SqlDbType.Decimal).Value = Val(dg.Item(9, i2).Value)
                    scom.Parameters.Add("@sf_a_total", SqlDbType.Decimal).Value = Val(dg.Item(10, i2).Value)
                    scom.Parameters.Add("@sf_tax", SqlDbType.Decimal).Value = Val(dg.Item(11, i2).Value)
                    scom.Parameters.Add("@sf_total", SqlDbType.Decimal).Value = Val(dg.Item(12, i2).Value)
                    scom.Parameters.Add("@sf_cost", SqlDbType.Decimal).Value = Val(dg.Item(13, i2).Value)
                    scom.Parameters.Add("@sf_reph", SqlDbType.Decimal).Value = Val(dg.Item(14, i2).Value)
                    scom.Parameters.Add("@serials", SqlDbType.NVarChar).Value = dg.Item(15, i2).Value & ""
                    scom.Parameters.Add("@shohna", SqlDbType.NVarChar).Value = dg.Item(16, i2).Value & ""
                    scom.Parameters.Add("@tot", SqlDbType.NVarChar).Value = dg.Item(17, i2).Value & ""
                    scom.Parameters.Add("@model", SqlDbType.NVarChar).Value = dg.Item(21, i2).Value & ""
                    scom.Parameters.Add("@wasf", SqlDbType.NVarChar).Value = dg.Item(23, i2).Value & ""
                    scom.Parameters.Add("@id_ky", SqlDbType.NVarChar).Value = id_ky.Text
                    scom.Parameters.Add("@new_sale", SqlDbType.Decimal).Value = Val(dg.Item(25, i2).Value)
                    scom.Parameters.Add("@dev", SqlDbType.NVarChar).Value = dg.Item(26, i2).Value & ""
                    scom.Parameters.Add("@up_d", SqlDbType.Bit).Value = (dg.Item(27, i2).Value & "" = "True")
                    scom.ExecuteNonQuery()
                    Conn.Close()
                ElseIf dg.Item(20, i2).Value = "edit" Then
                    Dim cmd As New SqlCommand("UPDATE sub_purch SET sf_count=@sf_count,sf_sale=@sf_sale,sf_b_total=@sf_b_total,sf_khasm_p=@sf_khasm_p,sf_khasm_c=@sf_khasm_c,sf_a_total=@sf_a_total,sf_tax=@sf_tax,sf_total=@sf_total,sf_cost=@sf_cost,sf_reph=@sf_reph,serials=@serials,shohna=@shohna,model=@model,wasf=@wasf WHERE oto=@oto", Conn)
                    Dim names() As String = {"@sf_count", "@sf_sale", "@sf_b_total", "@sf_khasm_p", "@sf_khasm_c", "@sf_a_total", "@sf_tax", "@sf_total", "@sf_cost", "@sf_reph", "@serials", "@shohna"}
                    For c As Integer = 0 To names.Length - 1
                        cmd.Parameters.AddWithValue(names(c), dg.Item(c + 5, i2).Value & "")
                    Next
                    cmd.Parameters.AddWithValue("@model", dg.Item(21, i2).Value & "")
                    cmd.Parameters.AddWithValue("@wasf", dg.Item(23, i2).Value & "")
                    cmd.Parameters.AddWithValue("@oto", dg.Item(19, i2).Value & "")
                    Conn.Open()
                    cmd.ExecuteNonQuery()
                    Conn.Close()
                End If
            Next
        Catch ex As Exception
            Conn.Close()
            Throw
        End Try
    End Sub

    Sub maxid_sales()
        Try
            Dim cmdstring As String
            If u_separeat = "True" Then
                cmdstring = "SELECT max(CONVERT(INT, fs_code)) as id FROM f_purch  where yr = @yr"
            Else
                cmdstring = "Select max(CONVERT(INT, fs_code)) As id FROM f_purch"
            End If
            Dim cmd As New SqlCommand(cmdstring, Conn)
            If u_separeat = "True" Then cmd.Parameters.AddWithValue("@yr", CStr(curnt_year))
            Conn.Open()
            Dim reader As SqlDataReader = cmd.ExecuteReader()
            reader.Read()
            fs_code.Text = NZ(reader("id")) + 1
            reader.Close()
            Conn.Close()
        Catch ex As Exception
            Conn.Close()
            fs_code.Text = ""
            msgbox_f0(ex.Message)
        End Try
    End Sub

    ''' <summary>Totals after a line is deleted; the same sums as sum_all_invoice.</summary>
    Sub resun_count()
        sum_all_invoice()
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        If dg.RowCount = 0 Then
            msgbox_f0("لا يمكن حفظ فاتورة لا تحتوي على أصناف")
            Return
        End If
        sav()
        lok_b()
        hala.Text = "view"
        hala2.Text = "عرض"
    End Sub

    Private Sub Button15_Click(sender As Object, e As EventArgs) Handles Button15.Click
        If dg.SelectedRows.Count > 0 Then
            dg_CellContentClick(dg, Nothing)
        Else
            msgbox_f0("اختر صنف للتعديل عليه")
        End If
    End Sub

    ''' <summary>
    ''' Save, print and new: the payment summary first, then save, print when asked, and a fresh
    ''' invoice.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        If dg.RowCount = 0 Then
            msgbox_f0("لا يمكن حفظ فاتورة لا تحتوي على أصناف")
            Return
        End If
        Dim summary As New f_sumery
        With summary
            ComboBoxData_non(.box_name, "acounts", "ac_name", "ac_kind='صندوق'", "ac_name")
            .box_name.Text = box_name.Text
            .fs_total.Text = fs_total.Text
            .fs_khasm_p.Text = fs_khasm_p.Text
            .fs_khasm_c.Text = fs_khasm_c.Text
            .fs_safi_a.Text = fs_safi_a.Text
            .fs_safi.Text = fs_safi.Text
            .f.Text = "f_purch"
            .cash.Text = cash.Text
            .net.Text = net.Text
            .resale.Text = resale.Text
            .pcash.Text = pcash.Text
            .back.Text = back.Text
            .fs_madfo.Text = fs_madfo.Text
            .fs_baki.Text = fs_baki.Text
            .tax.Text = f_tax.Text
            .pcash.Focus()
            If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                TotalAmount.Text = .fs_safi_a.Text
                fs_total.Text = .fs_total.Text
                fs_khasm_p.Text = .fs_khasm_p.Text
                fs_khasm_c.Text = CDec(.fs_khasm_c.Text).ToString("#.00")
                fs_safi.Text = .fs_safi.Text
                fs_safi_a.Text = .fs_safi_a.Text
                fs_madfo.Text = .fs_madfo.Text
                fs_baki.Text = CDec(.fs_baki.Text).ToString("#.00")
                cash.Text = .cash.Text
                net.Text = .net.Text
                resale.Text = .resale.Text
                pcash.Text = .pcash.Text
                back.Text = .back.Text
                fs_reph.Text = (Val(gerTotal(dg, 14)) - Val(NZ(fs_khasm_c.Text))).ToString("#.00")
                box_name.Text = .box_name.Text
                c_print = u_print_count
                Dim cprint As Boolean = .cprint.Checked
                sav()
                If cprint = True Then
                    If purch_kind = "ورقة رول" Then
                        print_invoice()
                    ElseIf purch_kind = "ورقة كاملة a4" Then
                        print_invoice2()
                    End If
                End If
                s_date.EditValue = Date.Today
                s_time.EditValue = DateTime.Now
                hala.Text = "new"
                hala2.Text = "جديد"
                maxid_sales()
                ac_code0.Text = nakd_purch
                ac_name0.Text = nakd_purch_t
                ac_tax.Checked = nakd_purch_tax
                cleartxt2()
                unit_count.Text = 0
                dg.DataSource = Nothing
                dg.DataMember = Nothing
                dg.Rows.Clear()
                unlok_b()
            End If
        End With
        summary.Dispose()
    End Sub

    ''' <summary>Roll receipt straight to the invoice printer; lines read back from sub_purch.</summary>
    Public Sub print_invoice()
        Dim report As New f_purch_rol
        If System.IO.File.Exists(logopath) Then report.Pic.Image = LogoImage()
        report.Lbl1.Text = copmpany_a_t
        report.Lbl2.Text = fs_code.Text
        report.XrBar1.Text = fs_code.Text
        report.Lbl3.Text = s_date.Text & " - " & s_time.Text
        report.Lbl11.Text = fs_safi.Text
        report.Lbl8.Text = fs_total.Text
        report.Lbl9.Text = fs_madfo.Text
        report.Lbl10.Text = fs_khasm_c.Text
        report.Lbl12.Text = unit_count.Text
        report.Lbl4.Text = cash.Text
        report.Lbl5.Text = net.Text
        report.Lbl6.Text = fs_baki.Text
        report.ac_name.Text = ac_name0.Text
        report.user.Text = My.Settings.user_in
        report.Lbl16.Text = eta_t

        Dim DS As New DataSet
        Dim DA = New SqlDataAdapter("SELECT * ,sf_sale - sf_khasm_c AS safii from  sub_purch  WHERE id_ky = @id_ky", Conn)
        DA.SelectCommand.Parameters.AddWithValue("@id_ky", id_ky.Text)
        DA.Fill(DS, "sub_purch")
        report.DataAdapter = DA
        report.DataMember = "sub_purch"
        report.DataSource = DS
        report.sf_k_name.DataBindings.Add(New XRBinding("Text", DS, "sub_purch.sf_k_name"))
        report.sf_count.DataBindings.Add(New XRBinding("Text", DS, "sub_purch.sf_count"))
        report.sf_sale.DataBindings.Add(New XRBinding("Text", DS, "sub_purch.safii"))
        report.sf_total.DataBindings.Add(New XRBinding("Text", DS, "sub_purch.sf_total"))

        report.PrinterName = u_invoice_printer
        AddHandler report.PrintingSystem.StartPrint, AddressOf ReportOnStartPrint
        report.Print()
    End Sub

    ''' <summary>A4 invoice in a preview window; the company header only when v_hed_1_t is on.</summary>
    Public Sub print_invoice2()
        Dim report As New f_purch_a4
        If v_hed_1_t = True Then
            If System.IO.File.Exists(logopath) Then report.Pic.Image = LogoImage()
            report.copmpany_a.Text = copmpany_a_t
            report.copmpany_e.Text = copmpany_e_t
            report.eta.Text = eta_t
            report.ete.Text = ete_t
        End If
        report.user_name.Text = My.Settings.user_in
        report.ac_name.Text = ac_code0.Text & " : " & ac_name0.Text
        report.fs_code.Text = fs_code.Text
        report.fs_date.Text = s_date.Text
        report.fs_total.Text = fs_total.Text
        report.fs_khasm_c.Text = fs_khasm_c.Text
        report.fs_madfo.Text = fs_madfo.Text
        report.fs_baki.Text = fs_baki.Text
        report.fs_memo.Text = fs_memo.Text

        Dim DS As New DataSet
        Dim DA = New SqlDataAdapter("SELECT * from  sub_purch  WHERE id_ky = @id_ky", Conn)
        DA.SelectCommand.Parameters.AddWithValue("@id_ky", id_ky.Text)
        DA.Fill(DS, "sub_purch")
        report.DataAdapter = DA
        report.DataMember = "sub_purch"
        report.DataSource = DS
        report.sf_k_name.DataBindings.Add(New XRBinding("Text", DS, "sub_purch.sf_k_name"))
        report.sf_count.DataBindings.Add(New XRBinding("Text", DS, "sub_purch.sf_count"))
        report.sf_sale.DataBindings.Add(New XRBinding("Text", DS, "sub_purch.sf_sale"))
        report.sf_a_total.DataBindings.Add(New XRBinding("Text", DS, "sub_purch.sf_a_total"))
        report.sf_tax.DataBindings.Add(New XRBinding("Text", DS, "sub_purch.sf_tax"))
        report.sf_total.DataBindings.Add(New XRBinding("Text", DS, "sub_purch.sf_total"))

        report.PrinterName = u_invoice_printer
        AddHandler report.PrintingSystem.StartPrint, AddressOf ReportOnStartPrint
        report.ShowPreview()
    End Sub

    Private Sub ReportOnStartPrint(sender As Object, e As PrintDocumentEventArgs)
        e.PrintDocument.PrinterSettings.Copies = c_print
    End Sub

End Class
