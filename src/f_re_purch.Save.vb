' Saves a return-purchase invoice from this form: a header row in f_re_purch plus its item rows in
' sub_re_purch, keyed together by id_ky. The hala text chooses the path. In "new" mode sav inserts
' the header and then calls in_sub_fatora, which writes each grid row by the state in its column
' 20. In "edit" mode sav updates the header by oto and pushes the pending changes of DSet2 through
' a command-builder adapter. Every step shares the one Conn, opening it just before running a
' command and closing it right after, so no two steps may hold it open at once.
Imports System.Data.SqlClient

Partial Public Class f_re_purch
    Inherits System.Windows.Forms.Form

    Public Sub sav()
        If dg.RowCount > 0 Then

        Else
            msgbox_f0("لا يمكن حفظ فاتورة لا تحتوي على أصناف")
            Return
        End If


        ' hala holds the form mode. Any value other than "new" or "edit" makes sav do nothing
        ' after the empty-grid check.
        If hala.Text = "new" Then
            ' maxid_sales runs before id_ky is built, because the key is derived from the fs_code
            ' text as it stands after this call.
            maxid_sales()

            ' The key joins the code, "-1-" and the invoice year. For example, fs_code 15 with a
            ' date in year Y gives "15-1-Y". Both the header and its item rows store this value.
            id_ky.Text = fs_code.Text & "-1-" & Year(s_date.EditValue)

            Try
                ' An empty account code is replaced by "0", so @ac_code and @resale_code below get
                ' "0" rather than an empty string.
                If String.IsNullOrEmpty(ac_code0.Text) Then
                    ac_code0.Text = 0
                End If

                Dim SQLstr As String = "INSERT INTO f_re_purch (fs_code,fs_date,fs_time,box_name,stor_name,mandop,fs_ref,ac_code,ac_name,fs_pmethod,fs_total,fs_khasm_p,fs_khasm_c,fs_safi,fs_madfo,fs_baki,fs_tak,fs_reph,fs_memo,user_add,date_add,cash,net,resale,pcash,back,f_hala,f_tax,fs_safi_a,box_code,net_code,resale_code,tax_code,erad_code,khasm_code,yr,branch_id,id_ky,gor_id,gor_id_ky,lok)values (@fs_code,@fs_date,@fs_time,@box_name,@stor_name,@mandop,@fs_ref,@ac_code,@ac_name,@fs_pmethod,@fs_total,@fs_khasm_p,@fs_khasm_c,@fs_safi,@fs_madfo,@fs_baki,@fs_tak,@fs_reph,@fs_memo,@user_add,@date_add,@cash,@net,@resale,@pcash,@back,@f_hala,@f_tax,@fs_safi_a,@box_code,@net_code,@resale_code,@tax_code,@erad_code,@khasm_code,@yr,@branch_id,@id_ky,@gor_id,@gor_id_ky,@lok)"
                Dim scom As New SqlClient.SqlCommand(SQLstr, Conn)
                Conn.Open()
                ' Typed parameters are given text. The text is converted to Int or Decimal only
                ' when the command executes, so non-numeric text throws there and lands in the
                ' Catch below.
                scom.Parameters.Add("@fs_code", SqlDbType.Int).Value = fs_code.Text
                scom.Parameters.Add("@fs_date", Data.SqlDbType.Date).Value = s_date.EditValue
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


                scom.Parameters.Add("@user_add", SqlDbType.NVarChar).Value = My.MySettings.Default.user_in
                scom.Parameters.Add("@date_add", SqlDbType.DateTime).Value = DateTime.Now
                scom.Parameters.Add("@cash", SqlDbType.Decimal).Value = cash.Text
                scom.Parameters.Add("@net", SqlDbType.Decimal).Value = net.Text
                scom.Parameters.Add("@resale", SqlDbType.Decimal).Value = resale.Text
                scom.Parameters.Add("@pcash", SqlDbType.Decimal).Value = pcash.Text
                scom.Parameters.Add("@back", SqlDbType.Decimal).Value = back.Text
                scom.Parameters.Add("@f_hala", SqlDbType.NVarChar).Value = f_hala.Text
                ' The cash-box account code is looked up by box name with ac_kind set to the
                ' literal shown. Single quotes are doubled so a name that contains an apostrophe
                ' stays inside the SQL literal.
                scom.Parameters.Add("@box_code", SqlDbType.NVarChar).Value = DLookup("ac_code", "acounts", "ac_name='" & box_name.Text.Replace("'", "''") & "' and ac_kind='صندوق'")
                scom.Parameters.Add("@net_code", SqlDbType.NVarChar).Value = GlobalVariables.re_p_net_code
                scom.Parameters.Add("@resale_code", SqlDbType.NVarChar).Value = ac_code0.Text
                scom.Parameters.Add("@tax_code", SqlDbType.NVarChar).Value = GlobalVariables.re_p_tax_code
                scom.Parameters.Add("@erad_code", SqlDbType.NVarChar).Value = GlobalVariables.re_p_erad_code
                scom.Parameters.Add("@khasm_code", SqlDbType.NVarChar).Value = GlobalVariables.re_p_khasm_code


                ' yr is taken from the same s_date value used in id_ky, so the stored year and the
                ' key's year suffix always agree.
                scom.Parameters.Add("@yr", SqlDbType.Int).Value = Year(s_date.EditValue)
                scom.Parameters.Add("@branch_id", SqlDbType.Int).Value = GlobalVariables.c_Branch_Id
                scom.Parameters.Add("@id_ky", SqlDbType.NVarChar).Value = id_ky.Text
                scom.Parameters.Add("@gor_id", SqlDbType.Int).Value = 0
                scom.Parameters.Add("@gor_id_ky", SqlDbType.NVarChar).Value = ""
                ' False assigned to an Int parameter is sent as 0.
                scom.Parameters.Add("@lok", SqlDbType.Int).Value = False
                Dim i As Integer = scom.ExecuteNonQuery()

                ' i is the affected-row count. Any nonzero count counts as True, so the item rows
                ' and the success message follow only a header insert that wrote a row.
                If i Then

                    ' Conn is closed before in_sub_fatora because that method opens Conn itself
                    ' for each row. Opening a SqlConnection that is already open throws.
                    Conn.Close()
                    in_sub_fatora()
                    msgbox_f0("تم حفظ الفاتورة بنجاح ")
                End If
                ' This covers the zero-rows case. Closing a SqlConnection that is already closed
                ' does not throw.
                Conn.Close()

            Catch ex As Exception
                ' This also catches errors rethrown by in_sub_fatora. The header insert and any
                ' item rows written before the failure stay in the table.
                msgbox_f0("حدث خطأ غير معروف أثناء تخزين البيانات يرجى التدقيق والمحاوله مره أخرى ")
                Conn.Close()
            End Try


        ElseIf hala.Text = "edit" Then
            Try
                Dim cmd As New SqlClient.SqlCommand
                cmd.Connection = Conn
                cmd.CommandType = CommandType.Text
                ' The header is found by oto. fs_code, id_ky, yr and branch_id are not in the SET
                ' list, so the key that links the item rows never changes on edit.
                cmd.CommandText = "UPDATE f_re_purch SET box_name=@box_name,stor_name=@stor_name,mandop=@mandop,fs_ref=@fs_ref,ac_code=@ac_code,ac_name=@ac_name,fs_pmethod=@fs_pmethod,fs_total=@fs_total,fs_khasm_p=@fs_khasm_p,fs_khasm_c=@fs_khasm_c,fs_safi=@fs_safi,fs_safi_a=@fs_safi_a,fs_madfo=@fs_madfo,fs_baki=@fs_baki,fs_tak=@fs_tak,cash=@cash,net=@net,resale=@resale,pcash=@pcash,back=@back,fs_reph=@fs_reph,fs_memo=@fs_memo,f_hala=@f_hala,f_tax=@f_tax,user_mod=@user_mod,box_code=@box_code,net_code=@net_code,resale_code=@resale_code,tax_code=@tax_code,erad_code=@erad_code,khasm_code=@khasm_code,fs_date=@fs_date WHERE oto=@oto"
                cmd.Parameters.AddWithValue("@box_name", box_name.Text)
                cmd.Parameters.AddWithValue("@stor_name", stor_name.Text)
                cmd.Parameters.AddWithValue("@mandop", mandop.Text)
                cmd.Parameters.AddWithValue("@fs_ref", fs_ref.Text)
                cmd.Parameters.AddWithValue("@ac_code", ac_code0.Text)
                cmd.Parameters.AddWithValue("@ac_name", ac_name0.Text)
                ' Appending "" turns a Nothing EditValue into an empty string, so the parameter is
                ' never left without a value.
                cmd.Parameters.AddWithValue("@fs_pmethod", fs_pmethod.EditValue & "")
                cmd.Parameters.AddWithValue("@fs_total", fs_total.Text)
                cmd.Parameters.AddWithValue("@fs_khasm_p", fs_khasm_p.Text)
                cmd.Parameters.AddWithValue("@fs_khasm_c", fs_khasm_c.Text)
                cmd.Parameters.AddWithValue("@fs_safi", fs_safi.Text)
                ' Val returns 0 for text that does not start with a number. Unlike the other
                ' amounts here, this one is sent as a Double rather than as raw text.
                cmd.Parameters.AddWithValue("@fs_safi_a", Val(fs_safi_a.Text))
                cmd.Parameters.AddWithValue("@fs_madfo", fs_madfo.Text)
                cmd.Parameters.AddWithValue("@fs_baki", fs_baki.Text)
                cmd.Parameters.AddWithValue("@fs_tak", fs_tak.Text)
                cmd.Parameters.AddWithValue("@cash", cash.Text)
                cmd.Parameters.AddWithValue("@net", net.Text)
                cmd.Parameters.AddWithValue("@resale", resale.Text)
                cmd.Parameters.AddWithValue("@pcash", pcash.Text)
                cmd.Parameters.AddWithValue("@back", back.Text)
                cmd.Parameters.AddWithValue("@fs_reph", fs_reph.Text)
                cmd.Parameters.AddWithValue("@fs_memo", fs_memo.Text)
                cmd.Parameters.AddWithValue("@f_hala", f_hala.Text)
                cmd.Parameters.AddWithValue("@f_tax", f_tax.Text)
                ' The edit path records the current user in user_mod. user_add and date_add keep
                ' the values written at insert time.
                cmd.Parameters.AddWithValue("@user_mod", My.MySettings.Default.user_in & "")
                cmd.Parameters.AddWithValue("@box_code", DLookup("ac_code", "acounts", "ac_name='" & box_name.Text.Replace("'", "''") & "' and ac_kind='صندوق'") & "")
                cmd.Parameters.AddWithValue("@net_code", GlobalVariables.re_p_net_code & "")
                cmd.Parameters.AddWithValue("@resale_code", ac_code0.Text)
                cmd.Parameters.AddWithValue("@tax_code", GlobalVariables.re_p_tax_code & "")
                cmd.Parameters.AddWithValue("@erad_code", GlobalVariables.re_p_erad_code & "")
                cmd.Parameters.AddWithValue("@khasm_code", GlobalVariables.re_p_khasm_code & "")
                ' Unlike the insert path, the date here comes from parsing the control's displayed
                ' text with CDate under the current culture.
                cmd.Parameters.AddWithValue("@fs_date", CDate(s_date.Text))
                cmd.Parameters.AddWithValue("@oto", oto.Text)
                Conn.Open()
                cmd.ExecuteNonQuery()
                Conn.Close()
            Catch ex As Exception
                msgbox_f0("حدث خطأ 01 غير معروف أثناء تخزين البيانات يرجى التدقيق والمحاوله مره أخرى ")
                Conn.Close()
                ' Return skips the item-row step and the success message when the header update
                ' fails.
                Return
            End Try

            Try
                Dim MyDs As New DataSet
                Dim myds_changes As New DataSet
                ' The adapter's select text and its @id_ky filter come from GlobalVariables.
                ' SqlCommandBuilder derives the insert, update and delete commands from that
                ' select, which requires it to return a key column. Update opens and closes Conn
                ' itself when it is closed.
                Dim adapter_sub_re_sale As New SqlDataAdapter(GlobalVariables.SQLstr_sub_re_purch, Conn)
                adapter_sub_re_sale.SelectCommand.Parameters.AddWithValue("@id_ky", id_ky.Text)
                Dim cb As New SqlCommandBuilder(adapter_sub_re_sale)
                ' EndCurrentEdit commits a cell edit still pending in the bound sub_re_purch row.
                ' Without it, HasChanges would not see that edit.
                Me.BindingContext(DSet2, "sub_re_purch").EndCurrentEdit()


                If DSet2.HasChanges = True Then

                    myds_changes = DSet2.GetChanges
                    ' Changes are sent in the order modified, then added, then deleted. GetChanges
                    ' returns Nothing when no row has the requested state, which is why each batch
                    ' is checked before Update.
                    MyDs = myds_changes.GetChanges(DataRowState.Modified)
                    If MyDs IsNot Nothing Then
                        adapter_sub_re_sale.Update(MyDs.Tables(0))
                    End If
                    MyDs = myds_changes.GetChanges(DataRowState.Added)
                    If MyDs IsNot Nothing Then
                        adapter_sub_re_sale.Update(MyDs.Tables(0))
                    End If
                    MyDs = myds_changes.GetChanges(DataRowState.Deleted)
                    If MyDs IsNot Nothing Then
                        adapter_sub_re_sale.Update(MyDs.Tables(0))
                    End If
                    ' Update ran on copies, so DSet2's own rows still carry their row states.
                    ' AcceptChanges marks them unchanged so a later save does not send the same
                    ' changes again.
                    DSet2.AcceptChanges()


                End If

            Catch ex As Exception
                msgbox_f0("حدث خطأ 02 غير معروف أثناء تخزين البيانات يرجى التدقيق والمحاوله مره أخرى ")
                Conn.Close()
            End Try
            msgbox_f0("تم حفظ الفاتورة بنجاح ")
        End If

    End Sub
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        ' sav repeats this check, so the message appears before lok_b runs or the mode changes.
        If dg.RowCount > 0 Then

        Else
            msgbox_f0("لا يمكن حفظ فاتورة لا تحتوي على أصناف")
            Return
        End If

        ' sav returns no result and reports failures only by message, so the lock and the switch
        ' to view mode follow every call.
        sav()
        lok_b()
        hala.Text = "view"
        hala2.Text = "عرض"

    End Sub

    ''' <summary>
    ''' Writes each grid row according to the state text in column 20. "new" rows are inserted with
    ''' the header's fs_code and id_ky. "edit" rows are updated by oto. Other rows are skipped. The
    ''' first exception ends the loop and goes to the caller; rows already written stay saved.
    ''' </summary>
    Public Sub in_sub_fatora()

        Try

            For i2 As Integer = 0 To dg.RowCount - 1

                ' Grid columns are read by position. 1 to 17 map to the item fields, 19 holds the
                ' row's oto, 20 holds its state, 21 holds model and 23 holds wasf. Changing the
                ' column order would shift values into the wrong fields.
                If dg.Item(20, i2).Value = "new" Then
                    Dim SQLstr As String = "INSERT INTO sub_re_purch (fs_code,sf_k_code,sf_k_name,sf_k_unit_name,sf_raseed,sf_count,sf_sale,sf_khasm_p,sf_khasm_c,sf_total,sf_cost,sf_reph,serials,shohna,tot,wasf,model,sf_tax,sf_b_total,sf_a_total,id_ky)values (@fs_code,@sf_k_code,@sf_k_name,@sf_k_unit_name,@sf_raseed,@sf_count,@sf_sale,@sf_khasm_p,@sf_khasm_c,@sf_total,@sf_cost,@sf_reph,@serials,@shohna,@tot,@wasf,@model,@sf_tax,@sf_b_total,@sf_a_total,@id_ky)"
                    Dim scom As New SqlClient.SqlCommand(SQLstr, Conn)
                    ' Conn is opened and closed around each row so it is closed again before the
                    ' next row or the next caller uses it.
                    Conn.Open()
                    scom.Parameters.Add("@fs_code", SqlDbType.Int).Value = fs_code.Text
                    scom.Parameters.Add("@sf_k_code", SqlDbType.NVarChar).Value = dg.Item(1, i2).Value
                    scom.Parameters.Add("@sf_k_name", SqlDbType.NVarChar).Value = dg.Item(2, i2).Value
                    scom.Parameters.Add("@sf_k_unit_name", SqlDbType.NVarChar).Value = dg.Item(3, i2).Value
                    scom.Parameters.Add("@sf_raseed", SqlDbType.Decimal).Value = dg.Item(4, i2).Value
                    scom.Parameters.Add("@sf_count", SqlDbType.Decimal).Value = dg.Item(5, i2).Value
                    scom.Parameters.Add("@sf_sale", SqlDbType.Decimal).Value = dg.Item(6, i2).Value
                    ' Parameters bind by name, so adding them in a different order from the column
                    ' list in the SQL text does not matter.
                    scom.Parameters.Add("@sf_b_total", SqlDbType.Decimal).Value = dg.Item(7, i2).Value
                    scom.Parameters.Add("@sf_khasm_p", SqlDbType.Decimal).Value = dg.Item(8, i2).Value
                    scom.Parameters.Add("@sf_khasm_c", SqlDbType.Decimal).Value = dg.Item(9, i2).Value
                    scom.Parameters.Add("@sf_a_total", SqlDbType.Decimal).Value = dg.Item(10, i2).Value
                    scom.Parameters.Add("@sf_tax", SqlDbType.Decimal).Value = dg.Item(11, i2).Value
                    scom.Parameters.Add("@sf_total", SqlDbType.Decimal).Value = dg.Item(12, i2).Value
                    scom.Parameters.Add("@sf_cost", SqlDbType.Decimal).Value = dg.Item(13, i2).Value
                    scom.Parameters.Add("@sf_reph", SqlDbType.Decimal).Value = dg.Item(14, i2).Value
                    scom.Parameters.Add("@serials", SqlDbType.NVarChar).Value = dg.Item(15, i2).Value
                    scom.Parameters.Add("@shohna", SqlDbType.NVarChar).Value = dg.Item(16, i2).Value
                    scom.Parameters.Add("@tot", SqlDbType.NVarChar).Value = dg.Item(17, i2).Value
                    scom.Parameters.Add("@model", SqlDbType.NVarChar).Value = dg.Item(21, i2).Value
                    scom.Parameters.Add("@wasf", SqlDbType.NVarChar).Value = dg.Item(23, i2).Value
                    scom.Parameters.Add("@id_ky", SqlDbType.NVarChar).Value = id_ky.Text
                    scom.ExecuteNonQuery()
                    Conn.Close()
                ElseIf dg.Item(20, i2).Value = "edit" Then

                    Dim cmd As New SqlClient.SqlCommand
                    cmd.Connection = Conn
                    cmd.CommandType = CommandType.Text
                    ' The update leaves item code, name, unit, raseed and tot as they were when
                    ' the row was inserted. Only quantities, prices, discounts, totals and the
                    ' text fields change.
                    cmd.CommandText = "UPDATE sub_re_purch SET sf_count=@sf_count,sf_sale=@sf_sale,sf_b_total=@sf_b_total,sf_khasm_p=@sf_khasm_p,sf_khasm_c=@sf_khasm_c,sf_a_total=@sf_a_total,sf_tax=@sf_tax,sf_total=@sf_total,sf_cost=@sf_cost,sf_reph=@sf_reph,serials=@serials,shohna=@shohna,model=@model,wasf=@wasf WHERE oto=@oto"
                    ' Appending "" turns a Nothing cell value into an empty string before it is
                    ' bound.
                    cmd.Parameters.AddWithValue("@sf_count", dg.Item(5, i2).Value & "")
                    cmd.Parameters.AddWithValue("@sf_sale", dg.Item(6, i2).Value & "")
                    cmd.Parameters.AddWithValue("@sf_b_total", dg.Item(7, i2).Value & "")
                    cmd.Parameters.AddWithValue("@sf_khasm_p", dg.Item(8, i2).Value & "")
                    cmd.Parameters.AddWithValue("@sf_khasm_c", dg.Item(9, i2).Value & "")
                    cmd.Parameters.AddWithValue("@sf_a_total", dg.Item(10, i2).Value & "")
                    cmd.Parameters.AddWithValue("@sf_tax", dg.Item(11, i2).Value & "")
                    cmd.Parameters.AddWithValue("@sf_total", dg.Item(12, i2).Value & "")
                    cmd.Parameters.AddWithValue("@sf_cost", dg.Item(13, i2).Value & "")
                    cmd.Parameters.AddWithValue("@sf_reph", dg.Item(14, i2).Value & "")
                    cmd.Parameters.AddWithValue("@serials", dg.Item(15, i2).Value & "")
                    cmd.Parameters.AddWithValue("@shohna", dg.Item(16, i2).Value & "")
                    cmd.Parameters.AddWithValue("@model", dg.Item(21, i2).Value & "")
                    cmd.Parameters.AddWithValue("@wasf", dg.Item(23, i2).Value & "")
                    cmd.Parameters.AddWithValue("@oto", dg.Item(19, i2).Value & "")
                    Conn.Open()
                    cmd.ExecuteNonQuery()
                    Conn.Close()
                End If


            Next
        Catch ex As Exception
            ' Conn is closed so a failed row does not leave it open. A bare Throw rethrows the
            ' same exception with its stack intact.
            Conn.Close()
            Throw
        End Try

    End Sub
    Private Sub Button37_Click(sender As Object, e As EventArgs)
        ' Val turns non-numeric text into 0 before the totals are copied to f_sumery. The paid
        ' amount fs_madfo goes into f_sumery's cash box.
        f_sumery.fs_total.Text = Val(fs_total.Text)
        f_sumery.fs_khasm_p.Text = Val(fs_khasm_p.Text)
        f_sumery.fs_khasm_c.Text = Val(fs_khasm_c.Text)
        f_sumery.fs_safi.Text = Val(fs_safi.Text)
        f_sumery.cash.Text = Val(fs_madfo.Text)
        f_sumery.fs_baki.Text = Val(fs_baki.Text)
        f_sumery.Show()
    End Sub

    Private Sub Button15_Click(sender As Object, e As EventArgs) Handles Button15.Click
        ' With On Error Resume Next, any statement that fails is skipped and the routine carries
        ' on. A missing named column or cell therefore leaves that field unchanged instead of
        ' raising an error.
        On Error Resume Next
        If dg.SelectedRows.Count > 0 Then

            kind_prop.Lbl1.Text = dg.SelectedRows(0).Cells("sf_k_name").Value
            ' Convert.ToString turns a Nothing or DBNull cell into an empty string before it is
            ' shown in the dialog.
            kind_prop.serials.Text = Convert.ToString(dg.SelectedRows(0).Cells("serials").Value)
            kind_prop.shohna.Text = Convert.ToString(dg.SelectedRows(0).Cells("shohna").Value)
            kind_prop.wasf.Text = Convert.ToString(dg.SelectedRows(0).Cells("wasf").Value)
            ' frm is set to "edit" and f names this form before the dialog opens. After OK, frm
            ' decides the target row: the last grid row if the dialog changed frm to "new", the
            ' selected row if it is still "edit".
            kind_prop.frm.Text = "edit"
            kind_prop.f.Text = "f_re_purch"
            If kind_prop.ShowDialog = Windows.Forms.DialogResult.OK Then
                If kind_prop.frm.Text = "new" Then
                    dg.Rows(dg.RowCount - 1).Cells("serials").Value = kind_prop.serials.Text
                    dg.Rows(dg.RowCount - 1).Cells("shohna").Value = kind_prop.shohna.Text
                    dg.Rows(dg.RowCount - 1).Cells("wasf").Value = kind_prop.wasf.Text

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


End Class
