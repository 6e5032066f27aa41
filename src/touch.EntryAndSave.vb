Imports System.Data.SqlClient
Imports System.Threading.Thread

Partial Public Class touch
    Inherits System.Windows.Forms.Form

    Sub sum_all_invoice()

        unit_count.Text = Val(gerTotal(dg, 5))

        fs_total.Text = (Val(gerTotal(dg, 7)) - Val(gerTotal(dg, 9))).ToString("#.00")
        f_tax.Text = (Val(gerTotal(dg, 11))).ToString("#.00")
        fs_khasm_c.Text = (Val(gerTotal_shamel(dg, 11, 25))).ToString("#.00")
        fs_safi.Text = (Val(fs_total.Text) - Val(NZ(fs_khasm_c.Text))).ToString("#.00")

        TotalAmount.Text = (Val(gerTotal(dg, 12)) - Val(NZ(fs_khasm_c.Text))).ToString("#.00")
        fs_safi_a.Text = (Val(TotalAmount.Text)).ToString("#.00")
        fs_reph.Text = (Val(gerTotal(dg, 14)) - Val(NZ(fs_khasm_c.Text))).ToString("#.00")
        fs_madfo.Text = Val(NZ(fs_safi_a.Text)).ToString("#.00")
        fs_baki.Text = 0


        If hala.Text = "new" Then
            If u_cash = True Then
                fs_madfo.Text = fs_safi_a.Text
                cash.Text = fs_safi_a.Text
                fs_baki.Text = 0
                pcash.Text = fs_safi_a.Text
            End If
        End If

        fs_tak.Text = Val(gerTotal(dg, 13))

    End Sub
    Public Shared Function gerTotal_shamel(ByVal dg As DataGridView, ByVal c As Integer, ByVal w As Integer) As Decimal

        Dim total As Decimal
        Dim i As Short
        For i = 0 To (dg.RowCount - 1)
            If dg.Item(w, i).Value = "True" Then
                total = total + Val(dg.Item(c, i).Value)
            Else

                total = total + 0
            End If

        Next

        gerTotal_shamel = total

    End Function

    Public Shared Function checkGrid(ByVal s As String, ByVal dg As DataGridView, ByVal c As Short) As Integer

        ' ====== Type Value ============ s:search value ======== dg:data grid view ========== c:column number

        Dim r As Short = -1
        Dim i As Short
        For i = 0 To (dg.RowCount - 1)
            If s.ToUpper = dg(c, i).Value.ToString.ToUpper Then
                r = i
                Exit For
            End If
        Next
        checkGrid = r

    End Function

    Public Shared Function gerTotal(ByVal dg As DataGridView, ByVal c As Integer) As Decimal

        Dim total As Decimal
        Dim i As Short
        For i = 0 To (dg.RowCount - 1)

            total = total + Val(dg.Item(c, i).Value)

        Next

        gerTotal = total

    End Function
    Public Shared Function gerTotal_tax(ByVal dg As DataGridView, ByVal c As Integer, ByVal w As Integer) As Decimal

        Dim total As Decimal
        Dim i As Short
        For i = 0 To (dg.RowCount - 1)
            If Val(dg.Item(w, i).Value) > 0 Then
                total = total + Val(dg.Item(c, i).Value)
            Else

                total = total + 0
            End If

        Next

        gerTotal_tax = total

    End Function

    Private Sub k_n_nom_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles k_n_nom.Leave

        leave_code()

    End Sub
    Sub leave_code()
        kind_in.Close()

        If Not IsNumeric(k_n_nom.Text) And k_n_nom0.Text.Length = 0 And k_n_nom.Text.Length <> 0 Then
            k_n_nom.Focus()
        ElseIf IsNumeric(k_n_nom.Text) And k_n_nom0.Text.Length = 0 And k_n_nom.Text.Length < 8 Then
            k_n_nom.Focus()

        ElseIf IsNumeric(k_n_nom.Text) And k_n_nom.Text.Length >= 8 Then


            If CStr(NZ(DLookup("k_code", "f_in", "k_unit_barcode like '%" & k_n_nom.Text & "%'"))) <> "0" Then
                k_n_nom0.Text = DLookup("k_code", "f_in", "k_unit_barcode like '%" & k_n_nom.Text & "%'")
                k_name0.Text = DLookup("k_name", "f_in", "k_unit_barcode like '%" & k_n_nom.Text & "%'")
                k_unit_name0.Text = DLookup("k_unit_name", "f_in", "k_unit_barcode like '%" & k_n_nom.Text & "%'")
                sale_p.Text = DLookup("k_unit_price1", "f_in", "k_unit_barcode like '%" & k_n_nom.Text & "%'")
                k_khasm0.Text = DLookup("k_khasm", "f_in", "k_unit_barcode like '%" & k_n_nom.Text & "%'")
                k_tax.Checked = DLookup("tax", "f_in", "k_unit_barcode like '%" & k_n_nom.Text & "%'")
                k_tax_valu.Text = DLookup("k_tax_valu", "f_in", "k_unit_barcode like '%" & k_n_nom.Text & "%'")
                k_khasm0_c.Text = Val(k_khasm0.Text) * Val(sale_p.Text) / 100

                tot0.Text = k_n_nom0.Text & "-" & k_unit_name0.Text


                k_n_nom.Text = k_name0.Text
                If ChkB1.Checked = True Then
                    Button1.PerformClick()
                End If

                chk_raseed.Text = 0
                If p_rassed = "False" Or u_p_cost = "3" Then
                    If u_fasl = "True" Then
                        chk_raseed.Text = Val(Dsum("raseed", "f_in_2", "k_code='" & k_n_nom0.Text & "' and k_unit_name='" & k_unit_name0.Text & "' and yr ='" & curnt_year & "' and branch_id = '" & c_Branch_Id & "'")).ToString("#.00")
                    Else
                        chk_raseed.Text = Val(Dsum("raseed", "f_in_2", "k_code='" & k_n_nom0.Text & "' and k_unit_name='" & k_unit_name0.Text & "' and branch_id = '" & c_Branch_Id & "'")).ToString("#.00")
                    End If
                End If

            ElseIf NZ(DLookup("k_code", "f_in", "k_unit_barcode like '%" & k_n_nom.Text & "%'")) = 0 Then
                msgbox_30("صنف غير مسجل .. هل تريد تكويد صنف جديد ؟")


                If msgbox_3.DialogResult = Windows.Forms.DialogResult.Yes Then

                    kind_in.Left = k_n_nom.Left + k_n_nom.Width - kind_in.Width
                    kind_in.Top = k_n_nom.Top + 3 * (k_n_nom.Height) + 5
                    kind_in.s1.Text = k_n_nom.Text
                    kind_in.stor_name0.Text = My.Settings.default_stor
                    kind_in.f.Text = "touch"
                    kind_in.fill_all_kinds()
                    kind_in.Show()
                    k_n_nom.Focus()

                ElseIf msgbox_3.DialogResult = Windows.Forms.DialogResult.No Then
                    k_n_nom.Focus()
                    k_n_nom.SelectAll()
                ElseIf msgbox_3.DialogResult = Windows.Forms.DialogResult.Cancel Then
                    k_n_nom.Focus()
                    k_n_nom.SelectAll()
                End If

            End If


        End If

    End Sub

    Private Sub SimpleButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        kind_in.Show()
        kind_in.Left = k_n_nom.Left + k_n_nom.Width - kind_in.Width
        kind_in.Top = k_n_nom.Top + 3 * (k_n_nom.Height) + 5
    End Sub


    Private Sub k_n_nom_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles k_n_nom.KeyPress
        If e.KeyChar = ChrW(Keys.Return) Then
            If k_n_nom.Text.Length = 0 Then
                k_n_nom.Focus()
            Else

            End If
        End If

    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        acount_in.frms.Text = "touch"
        acount_in.ShowDialog()
        acount_in.s1.Focus()

    End Sub

    Private Sub Button14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button14.Click
        If dg.SelectedRows.Count > 0 Then
            dg.Rows.Remove(dg.SelectedRows(0))
            resum_count()
            dg.ClearSelection()
        Else
            msgbox_f0("اختر صنف لحذفه")
        End If

    End Sub
    Sub resum_count()
        unit_count.Text = Val(gerTotal(dg, 5))

        fs_total.Text = (Val(gerTotal(dg, 7)) - Val(gerTotal(dg, 9))).ToString("#.00")
        fs_safi.Text = (Val(fs_total.Text) - Val(NZ(fs_khasm_c.Text))).ToString("#.00")
        f_tax.Text = (Val(gerTotal(dg, 11))).ToString("#.00")


        TotalAmount.Text = (Val(gerTotal(dg, 12)) - Val(NZ(fs_khasm_c.Text))).ToString("#.00")
        fs_safi_a.Text = (Val(TotalAmount.Text)).ToString("#.00")
        fs_reph.Text = (Val(gerTotal(dg, 14)) - Val(NZ(fs_khasm_c.Text))).ToString("#.00")
        fs_madfo.Text = TotalAmount.Text
        fs_baki.Text = 0
        fs_tak.Text = Val(gerTotal(dg, 13))
    End Sub
    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)


    End Sub

    Sub sav()

        If dg.RowCount > 0 Then
        Else
            msgbox_f0("لا يمكن حفظ فاتورة لا تحتوي على أصناف")
            Return
        End If

        If hala.Text = "new" Then
            maxid_sales()
            id_ky.Text = fs_code.Text & "-1-" & Year(s_date.EditValue)

            Try

                Dim insertsql_fssale As String
                insertsql_fssale = "INSERT INTO f_sale (fs_code,fs_date,fs_time,box_name,stor_name,mandop,fs_ref,ac_code,ac_name,fs_pmethod,fs_total,fs_khasm_p,fs_khasm_c,fs_safi,fs_madfo,fs_baki,fs_tak,fs_reph,fs_memo,user_add,date_add,cash,net,resale,pcash,back,f_hala,f_tax,fs_safi_a,box_code,net_code,resale_code,tax_code,erad_code,khasm_code,yr,branch_id,id_ky,gor_id,gor_id_ky,lok,shamel)values (@fs_code,@fs_date,@fs_time,@box_name,@stor_name,@mandop,@fs_ref,@ac_code,@ac_name,@fs_pmethod,@fs_total,@fs_khasm_p,@fs_khasm_c,@fs_safi,@fs_madfo,@fs_baki,@fs_tak,@fs_reph,@fs_memo,@user_add,@date_add,@cash,@net,@resale,@pcash,@back,@f_hala,@f_tax,@fs_safi_a,@box_code,@net_code,@resale_code,@tax_code,@erad_code,@khasm_code,@yr,@branch_id,@id_ky,@gor_id,@gor_id_ky,@lok,@shamel)"
                Dim cmdfssale As SqlCommand
                cmdfssale = New SqlCommand(insertsql_fssale, Conn)
                Conn.Open()

                cmdfssale.Parameters.Add("@fs_code", SqlDbType.Int).Value = fs_code.Text
                cmdfssale.Parameters.Add("@fs_date", SqlDbType.Date).Value = s_date.EditValue
                cmdfssale.Parameters.Add("@fs_time", SqlDbType.Time).Value = System.DateTime.Now.TimeOfDay
                cmdfssale.Parameters.Add("@box_name", SqlDbType.NVarChar).Value = def_box
                cmdfssale.Parameters.Add("@stor_name", SqlDbType.NVarChar).Value = My.Settings.default_stor
                cmdfssale.Parameters.Add("@mandop", SqlDbType.NVarChar).Value = ""
                cmdfssale.Parameters.Add("@fs_ref", SqlDbType.NVarChar).Value = ""
                cmdfssale.Parameters.Add("@ac_code", SqlDbType.NVarChar).Value = nakd
                cmdfssale.Parameters.Add("@ac_name", SqlDbType.NVarChar).Value = nakd_t
                cmdfssale.Parameters.Add("@fs_pmethod", SqlDbType.NVarChar).Value = "نقدي"
                cmdfssale.Parameters.Add("@fs_total", SqlDbType.Decimal).Value = fs_total.Text
                cmdfssale.Parameters.Add("@fs_khasm_p", SqlDbType.Decimal).Value = fs_khasm_p.Text

                cmdfssale.Parameters.Add("@fs_khasm_c", SqlDbType.Decimal).Value = fs_khasm_c.Text
                cmdfssale.Parameters.Add("@fs_safi", SqlDbType.Decimal).Value = fs_safi.Text

                cmdfssale.Parameters.Add("@f_tax", SqlDbType.NVarChar).Value = f_tax.Text

                cmdfssale.Parameters.Add("@fs_safi_a", SqlDbType.Decimal).Value = fs_safi_a.Text
                cmdfssale.Parameters.Add("@fs_madfo", SqlDbType.Decimal).Value = fs_madfo.Text
                cmdfssale.Parameters.Add("@fs_baki", SqlDbType.Decimal).Value = fs_baki.Text
                cmdfssale.Parameters.Add("@fs_tak", SqlDbType.Decimal).Value = fs_tak.Text
                cmdfssale.Parameters.Add("@fs_reph", SqlDbType.Decimal).Value = fs_reph.Text
                cmdfssale.Parameters.Add("@fs_memo", SqlDbType.NVarChar).Value = ""
                cmdfssale.Parameters.Add("@user_add", SqlDbType.NVarChar).Value = My.Settings.user_in
                cmdfssale.Parameters.Add("@date_add", SqlDbType.DateTime).Value = Date.Now
                cmdfssale.Parameters.Add("@cash", SqlDbType.Decimal).Value = cash.Text
                cmdfssale.Parameters.Add("@net", SqlDbType.Decimal).Value = net.Text
                cmdfssale.Parameters.Add("@resale", SqlDbType.Decimal).Value = resale.Text
                cmdfssale.Parameters.Add("@pcash", SqlDbType.Decimal).Value = pcash.Text
                cmdfssale.Parameters.Add("@back", SqlDbType.Decimal).Value = back.Text
                cmdfssale.Parameters.Add("@f_hala", SqlDbType.NVarChar).Value = ""
                cmdfssale.Parameters.Add("@box_code", SqlDbType.NVarChar).Value = DLookup("ac_code", "acounts", "ac_name=@p0 and ac_kind='صندوق'", def_box)
                cmdfssale.Parameters.Add("@net_code", SqlDbType.NVarChar).Value = f1_net_code
                cmdfssale.Parameters.Add("@resale_code", SqlDbType.NVarChar).Value = nakd
                cmdfssale.Parameters.Add("@tax_code", SqlDbType.NVarChar).Value = f1_tax_code
                cmdfssale.Parameters.Add("@erad_code", SqlDbType.NVarChar).Value = f1_erad_code
                cmdfssale.Parameters.Add("@khasm_code", SqlDbType.NVarChar).Value = f1_khasm_code
                cmdfssale.Parameters.Add("@yr", SqlDbType.Int).Value = Year(s_date.EditValue)
                cmdfssale.Parameters.Add("@branch_id", SqlDbType.Int).Value = c_Branch_Id
                cmdfssale.Parameters.Add("@id_ky", SqlDbType.NVarChar).Value = id_ky.Text
                cmdfssale.Parameters.Add("@gor_id", SqlDbType.Int).Value = 0
                cmdfssale.Parameters.Add("@gor_id_ky", SqlDbType.NVarChar).Value = ""
                cmdfssale.Parameters.Add("@lok", SqlDbType.Int).Value = False
                cmdfssale.Parameters.Add("@shamel", SqlDbType.Bit).Value = True
                If cmdfssale.ExecuteNonQuery Then
                    Conn.Close()
                    in_sub_fatora()
                    msgbox_f0("تم حفظ الفاتورة بنجاح ")
                End If
                Conn.Close()

            Catch ex As Exception
                msgbox_f0("حدث خطأ غير معروف أثناء تخزين البيانات يرجى التدقيق والمحاوله مره أخرى ")
                Conn.Close()


            End Try
        ElseIf hala.Text = "edit" Then
            Try
                Dim cmdfssale As New SqlCommand
                cmdfssale.Connection = Conn
                cmdfssale.CommandType = CommandType.Text

                cmdfssale.CommandText = "UPDATE f_sale SET box_name=@box_name,stor_name=@stor_name,mandop=@mandop,fs_ref=@fs_ref,ac_code=@ac_code,ac_name=@ac_name,fs_pmethod='نقدي',fs_total=@fs_total,fs_khasm_p=@fs_khasm_p,fs_khasm_c=@fs_khasm_c,fs_safi=@fs_safi,fs_safi_a=@fs_safi_a,fs_madfo=@fs_madfo,fs_baki=@fs_baki,fs_tak=@fs_tak,cash=@cash,net=@net,resale=@resale,pcash=@pcash,back=@back,fs_reph=@fs_reph,fs_memo=@fs_memo,f_hala=@f_hala,f_tax=@f_tax,user_mod=@user_mod,box_code=@box_code,net_code=@net_code,resale_code=@resale_code,tax_code=@tax_code,erad_code=@erad_code,khasm_code=@khasm_code,shamel=@shamel WHERE oto=@oto"
                cmdfssale.Parameters.AddWithValue("@box_name", If(def_box, ""))
                cmdfssale.Parameters.AddWithValue("@stor_name", If(My.Settings.default_stor, ""))
                cmdfssale.Parameters.AddWithValue("@mandop", "")
                cmdfssale.Parameters.AddWithValue("@fs_ref", "")
                cmdfssale.Parameters.AddWithValue("@ac_code", If(nakd, ""))
                cmdfssale.Parameters.AddWithValue("@ac_name", If(nakd_t, ""))
                cmdfssale.Parameters.AddWithValue("@fs_total", fs_total.Text)
                cmdfssale.Parameters.AddWithValue("@fs_khasm_p", fs_khasm_p.Text)
                cmdfssale.Parameters.AddWithValue("@fs_khasm_c", fs_khasm_c.Text)
                cmdfssale.Parameters.AddWithValue("@fs_safi", fs_safi.Text)
                cmdfssale.Parameters.AddWithValue("@fs_safi_a", CStr(Val(fs_safi_a.Text)))
                cmdfssale.Parameters.AddWithValue("@fs_madfo", fs_madfo.Text)
                cmdfssale.Parameters.AddWithValue("@fs_baki", fs_baki.Text)
                cmdfssale.Parameters.AddWithValue("@fs_tak", fs_tak.Text)
                cmdfssale.Parameters.AddWithValue("@cash", cash.Text)
                cmdfssale.Parameters.AddWithValue("@net", net.Text)
                cmdfssale.Parameters.AddWithValue("@resale", resale.Text)
                cmdfssale.Parameters.AddWithValue("@pcash", pcash.Text)
                cmdfssale.Parameters.AddWithValue("@back", back.Text)
                cmdfssale.Parameters.AddWithValue("@fs_reph", fs_reph.Text)
                cmdfssale.Parameters.AddWithValue("@fs_memo", "")
                cmdfssale.Parameters.AddWithValue("@f_hala", "")
                cmdfssale.Parameters.AddWithValue("@f_tax", f_tax.Text)
                cmdfssale.Parameters.AddWithValue("@user_mod", If(My.Settings.user_in, ""))
                cmdfssale.Parameters.AddWithValue("@box_code", Convert.ToString(DLookup("ac_code", "acounts", "ac_name='" & def_box & "' and ac_kind='صندوق'")))
                cmdfssale.Parameters.AddWithValue("@net_code", If(f1_net_code, ""))
                cmdfssale.Parameters.AddWithValue("@resale_code", If(nakd, ""))
                cmdfssale.Parameters.AddWithValue("@tax_code", If(f1_tax_code, ""))
                cmdfssale.Parameters.AddWithValue("@erad_code", If(f1_erad_code, ""))
                cmdfssale.Parameters.AddWithValue("@khasm_code", If(f1_khasm_code, ""))
                cmdfssale.Parameters.AddWithValue("@shamel", "True")
                cmdfssale.Parameters.AddWithValue("@oto", oto.Text)

                Conn.Open()
                cmdfssale.ExecuteNonQuery()
                Conn.Close()
            Catch ex As Exception
                msgbox_f0("حدث خطأ 01 غير معروف أثناء تخزين البيانات يرجى التدقيق والمحاوله مره أخرى ")
                Conn.Close()
                Return
            End Try
            Try

                Dim dset As DataSet = New DataSet
                Dim dsetchanges As DataSet = New DataSet
                Dim DAdapter As SqlDataAdapter = New SqlDataAdapter(SQLstr_sf_sale, Conn)
                Dim cb As SqlCommandBuilder = New SqlCommandBuilder(DAdapter)
                BindingContext(DSet2, "sf_sale").EndCurrentEdit()

                If (DSet2.HasChanges()) Then
                    dset = DSet2.GetChanges()
                    dsetchanges = dset.GetChanges(DataRowState.Modified)
                    If dsetchanges IsNot Nothing Then
                        DAdapter.Update(dsetchanges.Tables(0))
                    End If
                    dsetchanges = dset.GetChanges(DataRowState.Added)
                    If dsetchanges IsNot Nothing Then
                        DAdapter.Update(dsetchanges.Tables(0))
                    End If

                    dsetchanges = dset.GetChanges(DataRowState.Deleted)
                    If dsetchanges IsNot Nothing Then

                        DAdapter.Update(dsetchanges.Tables(0))
                    End If

                    DSet2.AcceptChanges()
                End If
            Catch ex As Exception
                msgbox_f0("حدث خطأ 02 غير معروف أثناء تخزين البيانات يرجى التدقيق والمحاوله مره أخرى ")
                Conn.Close()
                Return
            End Try
            msgbox_f0("تم حفظ الفاتورة بنجاح ")
        End If

    End Sub
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click

        If dg.RowCount > 0 Then
        Else
            msgbox_f0("لا يمكن حفظ فاتورة لا تحتوي على أصناف")
            Return
        End If
        sav()
        lok_b()
        hala.Text = "view"
        hala2.Text = "عرض"
    End Sub
End Class
