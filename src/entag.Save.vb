' Saves an order record to the entag table along with two sets of line rows: grid dg goes to
' sub_entag1 and grid dg_ent goes to sub_entag2. Button4_Click checks the kind and target store,
' then calls sav, which branches on the mode held in hala.Text. In new mode sav inserts the
' header, and then in_sub_entag and in_sub_entag_ent write each grid row according to its status
' column. In edit mode sav updates the header by oto and pushes the pending DataSet changes of
' DSet2 and DSet22 through data adapters. All database work shares the one connection Conn, which
' each step opens itself, so it must be closed before the next step runs.
Imports System.Data.SqlClient
Imports DevExpress.XtraReports.UI

Partial Public Class entag
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Holds the outcome of the last sav call. In new mode it decides whether the form switches to
    ''' edit mode; in edit mode it decides whether the success message appears.
    ''' </summary>
    Private sav_ok As Boolean
    ''' <summary>
    ''' Writes the header and both line sets, choosing insert or update from hala.Text. Any value
    ''' other than "new" or "edit" does nothing: sav_ok stays False and no message is shown.
    ''' </summary>
    Public Sub sav()
        ' Cleared first, so an early exit or a failed insert leaves the flag False.
        sav_ok = False
        ' Both grids must hold at least one row before anything is written. The non-short-circuit
        ' And evaluates both counts.
        If dg.RowCount > 0 And dg_ent.RowCount > 0 Then
        Else
            msgbox_f0("لا يمكن حفظ أمر إنتاج لا تحتوي على أصناف") : Exit Sub
        End If
        If hala.Text = "new" Then
            ' Called before fs_code.Text is read, so the key and the insert below use whatever
            ' fs_code holds after this call.
            maxid_entag()

            ' The key joins the code, the literal "-1-" and the year of the chosen date. For
            ' example, fs_code "15" with a date in year Y gives "15-1-Y". The line routines store
            ' this same text so each line row points back to its header.
            id_ky.Text = fs_code.Text & "-1-" & Year(CDate(s_date.EditValue))
            Try
                ' The reference fields are fixed for a new record: gor_id is 0, gor_id_ky is empty
                ' and lok is 0.
                Dim sql As String = "INSERT INTO entag (fs_code,fs_date,fs_time,stor_name,fs_ref,fs_total,fs_total_ent,fs_khasm_p,fs_tak,fs_reph,fs_memo,user_add,date_add,to_stor,yr,branch_id,id_ky,gor_id,gor_id_ky,lok,fs_safi,entag_kind,fs_code_sale,fs_date_sale,stor_name_ent,ac_code,ac_name)values (@fs_code,@fs_date,@fs_time,@stor_name,@fs_ref,@fs_total,@fs_total_ent,@fs_khasm_p,@fs_tak,@fs_reph,@fs_memo,@user_add,@date_add,@to_stor,@yr,@branch_id,@id_ky,@gor_id,@gor_id_ky,@lok,@fs_safi,@entag_kind,@fs_code_sale,@fs_date_sale,@stor_name_ent,@ac_code,@ac_name)"
                Dim cmd As New SqlCommand(sql, Conn)
                Conn.Open()
                cmd.Parameters.Add("@fs_code", SqlDbType.Int).Value = fs_code.Text
                cmd.Parameters.Add("@fs_date", SqlDbType.Date).Value = s_date.EditValue
                cmd.Parameters.Add("@ac_code", SqlDbType.NVarChar).Value = ac_code0.Text
                cmd.Parameters.Add("@ac_name", SqlDbType.NVarChar).Value = ac_name0.Text
                ' The time comes from the current clock, not from s_date. date_add stores the full
                ' current timestamp.
                cmd.Parameters.Add("@fs_time", SqlDbType.Time).Value = DateTime.Now.TimeOfDay
                cmd.Parameters.Add("@stor_name", SqlDbType.NVarChar).Value = stor_name.Text
                cmd.Parameters.Add("@fs_ref", SqlDbType.NVarChar).Value = fs_ref.Text
                ' to_stor and stor_name_ent both receive the same target store text.
                cmd.Parameters.Add("@to_stor", SqlDbType.NVarChar).Value = stor_name_ent.Text
                cmd.Parameters.Add("@fs_total", SqlDbType.Decimal).Value = fs_total.Text
                cmd.Parameters.Add("@fs_total_ent", SqlDbType.Decimal).Value = fs_total_ent.Text
                cmd.Parameters.Add("@fs_safi", SqlDbType.Decimal).Value = fs_safi.Text
                cmd.Parameters.Add("@fs_khasm_p", SqlDbType.Decimal).Value = fs_khasm_p.Text
                cmd.Parameters.Add("@fs_tak", SqlDbType.Decimal).Value = fs_tak.Text
                cmd.Parameters.Add("@fs_reph", SqlDbType.Decimal).Value = fs_reph.Text
                cmd.Parameters.Add("@fs_memo", SqlDbType.NVarChar).Value = fs_memo.Text
                cmd.Parameters.Add("@user_add", SqlDbType.NVarChar).Value = My.Settings.user_in
                cmd.Parameters.Add("@date_add", SqlDbType.DateTime).Value = DateTime.Now
                ' The year here is the same year used as the suffix of id_ky, so yr and the key
                ' always agree.
                cmd.Parameters.Add("@yr", SqlDbType.Int).Value = Year(CDate(s_date.EditValue))
                cmd.Parameters.Add("@branch_id", SqlDbType.Int).Value = c_Branch_Id
                cmd.Parameters.Add("@id_ky", SqlDbType.NVarChar).Value = id_ky.Text
                cmd.Parameters.Add("@gor_id", SqlDbType.Int).Value = 0
                cmd.Parameters.Add("@gor_id_ky", SqlDbType.NVarChar).Value = ""
                ' False assigned to an Int parameter goes to the server as 0.
                cmd.Parameters.Add("@lok", SqlDbType.Int).Value = False
                cmd.Parameters.Add("@entag_kind", SqlDbType.NVarChar).Value = entag_kind.Text
                cmd.Parameters.Add("@fs_code_sale", SqlDbType.NVarChar).Value = fs_code_sale.Text
                cmd.Parameters.Add("@fs_date_sale", SqlDbType.NVarChar).Value = fs_date_sale.Text
                cmd.Parameters.Add("@stor_name_ent", SqlDbType.NVarChar).Value = stor_name_ent.Text
                ' ExecuteNonQuery returns the affected row count, which converts to Boolean, so
                ' one inserted row gives True. A count of 0 skips the line inserts and leaves
                ' sav_ok False.
                If cmd.ExecuteNonQuery() Then
                    ' Closed before the line routines, because they call Conn.Open for each row,
                    ' and opening an SqlConnection that is already open throws.
                    Conn.Close()
                    ' Header first, then production lines, then entry lines. If in_sub_entag
                    ' throws, in_sub_entag_ent does not run, and the header insert is not undone
                    ' here.
                    in_sub_entag() : in_sub_entag_ent()
                    sav_ok = True
                    msgbox_f0("تم حفظ امر انتاج بنجاح ")
                End If
                ' Closing a connection that is already closed does nothing, so this extra Close is
                ' harmless after the one above.
                Conn.Close()
            Catch ex As Exception
                ' This reports failures of the header insert, including text that will not convert
                ' to the Int, Date or Decimal parameters, and of the line routines.
                msgbox_f0("حدث خطأ غير معروف أثناء تخزين البيانات يرجى التدقيق والمحاوله مره أخرى ") : Conn.Close()
            End Try
            ' The form goes into edit mode only when the order and its lines were saved.
            If sav_ok Then lok_b() : hala.Text = "edit" : hala2.Text = "تعديل"

        ElseIf hala.Text = "edit" Then
            ' Starts True. Each of the three blocks below clears it on failure, but the later
            ' blocks still run.
            sav_ok = True
            Try
                Dim cmd As SqlCommand = New SqlCommand()
                cmd.Connection = Conn
                cmd.CommandType = CommandType.Text
                ' The UPDATE leaves fs_code, fs_date, id_ky, yr and branch_id as they were saved.
                cmd.CommandText = "UPDATE entag SET stor_name=@stor_name,fs_ref=@fs_ref,fs_total=@fs_total,fs_total_ent=@fs_total_ent,to_stor=@to_stor,fs_khasm_p=@fs_khasm_p,fs_tak=@fs_tak,entag_kind=@entag_kind,fs_safi=@fs_safi,fs_reph=@fs_reph,fs_memo=@fs_memo,user_mod=@user_mod,fs_code_sale=@fs_code_sale,fs_date_sale=@fs_date_sale,stor_name_ent=@stor_name_ent,ac_code=@ac_code,ac_name=@ac_name WHERE oto=@oto"
                ' AddWithValue types each parameter from the .NET value, so these text values go
                ' to the server as strings, and the server converts them to the column types.
                cmd.Parameters.AddWithValue("@stor_name", stor_name.Text)
                cmd.Parameters.AddWithValue("@fs_ref", fs_ref.Text)
                cmd.Parameters.AddWithValue("@fs_total", fs_total.Text)
                cmd.Parameters.AddWithValue("@fs_total_ent", fs_total_ent.Text)
                cmd.Parameters.AddWithValue("@to_stor", stor_name_ent.Text)
                cmd.Parameters.AddWithValue("@fs_khasm_p", fs_khasm_p.Text)
                cmd.Parameters.AddWithValue("@fs_tak", fs_tak.Text)
                cmd.Parameters.AddWithValue("@entag_kind", entag_kind.Text)
                cmd.Parameters.AddWithValue("@fs_safi", fs_safi.Text)
                cmd.Parameters.AddWithValue("@fs_reph", fs_reph.Text)
                cmd.Parameters.AddWithValue("@fs_memo", fs_memo.Text)
                ' Concatenating with an empty string turns a Nothing setting into an empty string.
                cmd.Parameters.AddWithValue("@user_mod", My.Settings.user_in & "")
                cmd.Parameters.AddWithValue("@fs_code_sale", fs_code_sale.Text)
                cmd.Parameters.AddWithValue("@fs_date_sale", fs_date_sale.Text)
                cmd.Parameters.AddWithValue("@stor_name_ent", stor_name_ent.Text)
                cmd.Parameters.AddWithValue("@ac_code", ac_code0.Text)
                cmd.Parameters.AddWithValue("@ac_name", ac_name0.Text)
                ' oto identifies the header row being updated.
                cmd.Parameters.AddWithValue("@oto", oto.Text)
                Conn.Open()
                cmd.ExecuteNonQuery()
                Conn.Close()
            Catch ex As Exception
                ' The header update failed, yet the line changes below are still attempted.
                msgbox_f0("حدث خطأ 01 غير معروف أثناء تخزين البيانات يرجى التدقيق والمحاوله مره أخرى ") : sav_ok = False : Conn.Close()
            End Try

            Try
                Dim DG1_changes As New DataSet
                Dim new_DG1 As New DataSet
                ' The select runs with the current id_ky. SqlCommandBuilder derives the INSERT,
                ' UPDATE and DELETE commands from it, which needs the select to return a key
                ' column.
                Dim DG1_ad As New SqlDataAdapter(SQLstr_sub_entag1, Conn)
                DG1_ad.SelectCommand.Parameters.AddWithValue("@id_ky", id_ky.Text)
                Dim cm_ad As New SqlCommandBuilder(DG1_ad)
                ' EndCurrentEdit commits an edit still open on the current bound row, so
                ' HasChanges and GetChanges include it.
                If DSet2.Tables.Contains("sub_entag1") Then Me.BindingContext(DSet2, "sub_entag1").EndCurrentEdit()
                If DSet2.HasChanges Then
                    ' GetChanges returns a copy holding only changed rows. The copy is then split
                    ' by state, and the states are sent in the order modified, added, deleted.
                    DG1_changes = DSet2.GetChanges()
                    new_DG1 = DG1_changes.GetChanges(DataRowState.Modified)
                    If Not new_DG1 Is Nothing Then
                        DG1_ad.Update(new_DG1.Tables(0))
                    End If
                    new_DG1 = DG1_changes.GetChanges(DataRowState.Added)
                    If Not new_DG1 Is Nothing Then
                        DG1_ad.Update(new_DG1.Tables(0))
                    End If
                    new_DG1 = DG1_changes.GetChanges(DataRowState.Deleted)
                    If Not new_DG1 Is Nothing Then
                        DG1_ad.Update(new_DG1.Tables(0))
                    End If
                    ' Updating the copies does not mark the rows in DSet2, so AcceptChanges is
                    ' called here. An exception jumps past it, and those changes stay pending for
                    ' the next save.
                    DSet2.AcceptChanges()
                End If
            Catch ex As Exception
                msgbox_f0("حدث خطأ 03 غير معروف أثناء تخزين البيانات يرجى التدقيق والمحاوله مره أخرى ") : sav_ok = False : Conn.Close()
            End Try


            ' Same steps as the block above, applied to the entry lines in DSet22 and table
            ' sub_entag2.
            Try
                Dim DG1_changes As New DataSet
                Dim new_DG1 As New DataSet
                Dim DG1_ad As New SqlDataAdapter(SQLstr_sub_entag2, Conn)
                DG1_ad.SelectCommand.Parameters.AddWithValue("@id_ky", id_ky.Text)
                Dim cm_ad As New SqlCommandBuilder(DG1_ad)
                ' Commits any open edit on the current sub_entag2 row before changes are
                ' collected.
                If DSet22.Tables.Contains("sub_entag2") Then Me.BindingContext(DSet22, "sub_entag2").EndCurrentEdit()
                If DSet22.HasChanges Then
                    DG1_changes = DSet22.GetChanges()
                    new_DG1 = DG1_changes.GetChanges(DataRowState.Modified)
                    If Not new_DG1 Is Nothing Then
                        DG1_ad.Update(new_DG1.Tables(0))
                    End If
                    new_DG1 = DG1_changes.GetChanges(DataRowState.Added)
                    If Not new_DG1 Is Nothing Then
                        DG1_ad.Update(new_DG1.Tables(0))
                    End If
                    new_DG1 = DG1_changes.GetChanges(DataRowState.Deleted)
                    If Not new_DG1 Is Nothing Then
                        DG1_ad.Update(new_DG1.Tables(0))
                    End If
                    ' Marks DSet22 rows unchanged only after all three updates have succeeded.
                    DSet22.AcceptChanges()
                End If
            Catch ex As Exception
                ' Reports a failure of the second line set and clears the success flag.
                msgbox_f0("حدث خطأ 03 غير معروف أثناء تخزين البيانات يرجى التدقيق والمحاوله مره أخرى ") : sav_ok = False : Conn.Close()
            End Try

            ' The success message shows only when no block failed; each failed block has already
            ' shown its own error.
            If sav_ok Then msgbox_f0("تم حفظ امر انتاج بنجاح ")
            ' Runs even when a block failed, so the form stays in edit mode either way.
            lok_b() : hala.Text = "edit" : hala2.Text = "تعديل"
        End If

    End Sub
    ''' <summary>
    ''' Requires both an order kind and a target store before saving. The non-short-circuit Or
    ''' evaluates both checks.
    ''' </summary>
    Private Sub Button4_Click(sender As System.Object, e As System.EventArgs) Handles Button4.Click
        If String.IsNullOrEmpty(entag_kind.Text) Or String.IsNullOrEmpty(stor_name_ent.Text) Then
            msgbox_f0("يجب اختيار اسم المخزن ونوع أمر الإنتاج قبل الحفظ")
            Exit Sub
        End If
        sav()
    End Sub
    ''' <summary>
    ''' Writes the rows of grid dg to sub_entag1. Each row is handled according to the status text
    ''' in column index 14.
    ''' </summary>
    Public Sub in_sub_entag()
        ' Any exception ends the loop and is passed on to the caller in sav, which reports it.
        ' Rows after the failing one are not written.
        Try
            ' Each row gets its own command and its own open and close of Conn.
            For r As Integer = 0 To dg.RowCount - 1
                ' "new" rows are inserted. "edit" rows are updated by oto. Any other status leaves
                ' the row untouched.
                If dg.Item(14, r).Value = "new" Then
                    Dim sql As String = "INSERT INTO sub_entag1 (fs_code,sf_k_code,sf_k_name,sf_k_unit_name,sf_raseed,sf_count,sf_cost,sf_total,serials,shohna,tot,wasf,model,added,id_ky,sf_total_rel)values (@fs_code,@sf_k_code,@sf_k_name,@sf_k_unit_name,@sf_raseed,@sf_count,@sf_cost,@sf_total,@serials,@shohna,@tot,@wasf,@model,@added,@id_ky,@sf_total_rel)"
                    Dim cmd As New SqlCommand(sql, Conn)
                    Conn.Open()
                    ' fs_code and id_ky tie the line to its header.
                    cmd.Parameters.Add("@fs_code", SqlDbType.Int).Value = fs_code.Text
                    cmd.Parameters.Add("@sf_k_code", SqlDbType.NVarChar).Value = dg.Item("sf_k_code", r).Value
                    cmd.Parameters.Add("@sf_k_name", SqlDbType.NVarChar).Value = dg.Item("sf_k_name", r).Value
                    cmd.Parameters.Add("@sf_k_unit_name", SqlDbType.NVarChar).Value = dg.Item("sf_k_unit_name", r).Value
                    cmd.Parameters.Add("@sf_raseed", SqlDbType.Decimal).Value = dg.Item("sf_raseed", r).Value
                    ' Cell values go straight into the typed parameters, and the conversion to
                    ' Decimal happens when the command runs.
                    cmd.Parameters.Add("@sf_count", SqlDbType.Decimal).Value = dg.Item("sf_count", r).Value
                    cmd.Parameters.Add("@sf_total_rel", SqlDbType.Decimal).Value = dg.Item("sf_total_rel", r).Value
                    cmd.Parameters.Add("@sf_cost", SqlDbType.Decimal).Value = dg.Item("sf_cost", r).Value
                    cmd.Parameters.Add("@sf_total", SqlDbType.Decimal).Value = dg.Item("sf_total", r).Value
                    cmd.Parameters.Add("@serials", SqlDbType.NVarChar).Value = dg.Item("serials", r).Value
                    cmd.Parameters.Add("@shohna", SqlDbType.NVarChar).Value = dg.Item("shohna", r).Value
                    cmd.Parameters.Add("@tot", SqlDbType.NVarChar).Value = dg.Item("tot", r).Value
                    cmd.Parameters.Add("@model", SqlDbType.NVarChar).Value = dg.Item("model", r).Value
                    cmd.Parameters.Add("@wasf", SqlDbType.NVarChar).Value = dg.Item("wasf", r).Value
                    cmd.Parameters.Add("@added", SqlDbType.Decimal).Value = dg.Item("added", r).Value
                    cmd.Parameters.Add("@id_ky", SqlDbType.NVarChar).Value = id_ky.Text
                    cmd.ExecuteNonQuery()
                    Conn.Close()
                ElseIf dg.Item(14, r).Value = "edit" Then
                    Dim cmd As SqlCommand = New SqlCommand()
                    cmd.Connection = Conn
                    cmd.CommandType = CommandType.Text
                    ' Only counts, costs, totals and descriptive text change. The item code, name,
                    ' unit, balance and tot stay as first inserted.
                    cmd.CommandText = "UPDATE sub_entag1 SET sf_count=@sf_count,sf_cost=@sf_cost,sf_total=@sf_total,sf_reph=@sf_reph,added=@added,sf_total_rel=@sf_total_rel,serials=@serials,shohna=@shohna,wasf=@wasf,model=@model WHERE oto=@oto"
                    ' Concatenating with an empty string turns a Nothing or DBNull cell into an
                    ' empty string before it is sent.
                    cmd.Parameters.AddWithValue("@sf_count", "" & dg.Item("sf_count", r).Value)
                    cmd.Parameters.AddWithValue("@sf_cost", "" & dg.Item("sf_cost", r).Value)
                    cmd.Parameters.AddWithValue("@sf_total", "" & dg.Item("sf_total", r).Value)
                    cmd.Parameters.AddWithValue("@sf_reph", "" & dg.Item("sf_reph", r).Value)
                    cmd.Parameters.AddWithValue("@added", "" & dg.Item("added", r).Value)
                    cmd.Parameters.AddWithValue("@sf_total_rel", "" & dg.Item("sf_total_rel", r).Value)
                    cmd.Parameters.AddWithValue("@serials", "" & dg.Item("serials", r).Value)
                    cmd.Parameters.AddWithValue("@shohna", "" & dg.Item("shohna", r).Value)
                    cmd.Parameters.AddWithValue("@wasf", "" & dg.Item("wasf", r).Value)
                    cmd.Parameters.AddWithValue("@model", "" & dg.Item("model", r).Value)
                    cmd.Parameters.AddWithValue("@oto", "" & dg.Item("oto", r).Value)
                    Conn.Open()
                    cmd.ExecuteNonQuery()
                    Conn.Close()
                End If
            Next
        Catch
            ' The connection is closed before rethrowing, so sav's own handler finds it closed.
            ' Throw without an argument keeps the original stack trace.
            Conn.Close()
            Throw
        End Try
    End Sub
    ''' <summary>
    ''' Mirrors in_sub_entag for grid dg_ent and table sub_entag2, using the _ent column names and
    ''' oto_ent as the row key. Failures also close Conn and pass on to sav.
    ''' </summary>
    Public Sub in_sub_entag_ent()
        Try
            For r As Integer = 0 To dg_ent.RowCount - 1
                ' Column index 14 again holds the row status. Only "new" and "edit" rows are
                ' written.
                If dg_ent.Item(14, r).Value = "new" Then
                    Dim sql As String = "INSERT INTO sub_entag2 (fs_code_ent,sf_k_code_ent,sf_k_name_ent,sf_k_unit_name_ent,sf_raseed_ent,sf_count_ent,sf_cost_ent,sf_total_ent,serials_ent,shohna_ent,tot_ent,wasf_ent,model_ent,added_ent,id_ky_ent,sf_total_rel_ent)values (@fs_code_ent,@sf_k_code_ent,@sf_k_name_ent,@sf_k_unit_name_ent,@sf_raseed_ent,@sf_count_ent,@sf_cost_ent,@sf_total_ent,@serials_ent,@shohna_ent,@tot_ent,@wasf_ent,@model_ent,@added_ent,@id_ky_ent,@sf_total_rel_ent)"
                    Dim cmd As New SqlCommand(sql, Conn)
                    Conn.Open()
                    ' The line gets the header's fs_code and id_ky, stored in the _ent columns.
                    cmd.Parameters.Add("@fs_code_ent", SqlDbType.Int).Value = fs_code.Text
                    cmd.Parameters.Add("@sf_k_code_ent", SqlDbType.NVarChar).Value = dg_ent.Item("sf_k_code_ent", r).Value
                    cmd.Parameters.Add("@sf_k_name_ent", SqlDbType.NVarChar).Value = dg_ent.Item("sf_k_name_ent", r).Value
                    cmd.Parameters.Add("@sf_k_unit_name_ent", SqlDbType.NVarChar).Value = dg_ent.Item("sf_k_unit_name_ent", r).Value
                    cmd.Parameters.Add("@sf_raseed_ent", SqlDbType.Decimal).Value = dg_ent.Item("sf_raseed_ent", r).Value
                    cmd.Parameters.Add("@sf_count_ent", SqlDbType.Decimal).Value = dg_ent.Item("sf_count_ent", r).Value
                    cmd.Parameters.Add("@sf_total_rel_ent", SqlDbType.Decimal).Value = dg_ent.Item("sf_total_rel_ent", r).Value
                    cmd.Parameters.Add("@sf_cost_ent", SqlDbType.Decimal).Value = dg_ent.Item("sf_cost_ent", r).Value
                    cmd.Parameters.Add("@sf_total_ent", SqlDbType.Decimal).Value = dg_ent.Item("sf_total_ent", r).Value
                    cmd.Parameters.Add("@serials_ent", SqlDbType.NVarChar).Value = dg_ent.Item("serials_ent", r).Value
                    cmd.Parameters.Add("@shohna_ent", SqlDbType.NVarChar).Value = dg_ent.Item("shohna_ent", r).Value
                    cmd.Parameters.Add("@tot_ent", SqlDbType.NVarChar).Value = dg_ent.Item("tot_ent", r).Value
                    cmd.Parameters.Add("@model_ent", SqlDbType.NVarChar).Value = dg_ent.Item("model_ent", r).Value
                    cmd.Parameters.Add("@wasf_ent", SqlDbType.NVarChar).Value = dg_ent.Item("wasf_ent", r).Value
                    cmd.Parameters.Add("@added_ent", SqlDbType.Decimal).Value = dg_ent.Item("added_ent", r).Value
                    cmd.Parameters.Add("@id_ky_ent", SqlDbType.NVarChar).Value = id_ky.Text
                    cmd.ExecuteNonQuery()
                    Conn.Close()
                ElseIf dg_ent.Item(14, r).Value = "edit" Then
                    Dim cmd As New SqlCommand
                    cmd.Connection = Conn
                    cmd.CommandType = CommandType.Text
                    ' As with the production lines, the item identity columns are left unchanged
                    ' and only quantities, costs and text are updated.
                    cmd.CommandText = "UPDATE sub_entag2 SET sf_count_ent=@sf_count_ent,sf_cost_ent=@sf_cost_ent,sf_total_ent=@sf_total_ent,sf_reph_ent=@sf_reph_ent,added_ent=@added_ent,sf_total_rel_ent=@sf_total_rel_ent,serials_ent=@serials_ent,shohna_ent=@shohna_ent,wasf_ent=@wasf_ent,model_ent=@model_ent WHERE oto_ent=@oto_ent"
                    cmd.Parameters.AddWithValue("@sf_count_ent", "" & dg_ent.Item("sf_count_ent", r).Value)
                    cmd.Parameters.AddWithValue("@sf_cost_ent", "" & dg_ent.Item("sf_cost_ent", r).Value)
                    cmd.Parameters.AddWithValue("@sf_total_ent", "" & dg_ent.Item("sf_total_ent", r).Value)
                    cmd.Parameters.AddWithValue("@sf_reph_ent", "" & dg_ent.Item("sf_reph_ent", r).Value)
                    cmd.Parameters.AddWithValue("@added_ent", "" & dg_ent.Item("added_ent", r).Value)
                    cmd.Parameters.AddWithValue("@sf_total_rel_ent", "" & dg_ent.Item("sf_total_rel_ent", r).Value)
                    cmd.Parameters.AddWithValue("@serials_ent", "" & dg_ent.Item("serials_ent", r).Value)
                    cmd.Parameters.AddWithValue("@shohna_ent", "" & dg_ent.Item("shohna_ent", r).Value)
                    cmd.Parameters.AddWithValue("@wasf_ent", "" & dg_ent.Item("wasf_ent", r).Value)
                    cmd.Parameters.AddWithValue("@model_ent", "" & dg_ent.Item("model_ent", r).Value)
                    ' oto_ent selects the single sub_entag2 row to update.
                    cmd.Parameters.AddWithValue("@oto_ent", "" & dg_ent.Item("oto_ent", r).Value)
                    Conn.Open()
                    cmd.ExecuteNonQuery()
                    Conn.Close()
                End If
            Next
        Catch
            ' Closes the connection and rethrows, so the caller in sav reports the failure.
            Conn.Close()
            Throw
        End Try
    End Sub
    ''' <summary>
    ''' Passes the order total to the summary form and shows it without waiting for it to close.
    ''' </summary>
    Private Sub Button37_Click(sender As System.Object, e As System.EventArgs)
        ' Val reads the leading number in the text. For example, "12.5" gives 12.5, and empty text
        ' gives 0.
        f_sumery.fs_total.Text = Val(fs_total.Text)
        f_sumery.Show()
    End Sub
    Private Sub Button15_Click(sender As System.Object, e As System.EventArgs)
        ' With On Error Resume Next, any failing statement is skipped and the next one runs, so
        ' errors in this handler are never shown.
        On Error Resume Next
        If dg.SelectedRows.Count > 0 Then
            ' Copies the selected line's name and extra properties into the dialog.
            ' Convert.ToString turns a DBNull cell into an empty string.
            kind_prop.Lbl1.Text = dg.SelectedRows(0).Cells("sf_k_name").Value
            kind_prop.serials.Text = Convert.ToString(dg.SelectedRows(0).Cells("serials").Value)
            kind_prop.shohna.Text = Convert.ToString(dg.SelectedRows(0).Cells("shohna").Value)
            kind_prop.wasf.Text = Convert.ToString(dg.SelectedRows(0).Cells("wasf").Value)
            ' frm is set to "edit" and f to "entag" before the dialog opens. The branch taken
            ' afterwards depends on what frm holds when the dialog returns OK.
            kind_prop.frm.Text = "edit"
            kind_prop.f.Text = "entag"
            If kind_prop.ShowDialog = Windows.Forms.DialogResult.OK Then
                ' When frm comes back as "entag", the values are written to the last grid row
                ' rather than the selected one.
                If kind_prop.frm.Text = "entag" Then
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
            ' Shown when no row is selected, telling the user to choose an item to edit.
            msgbox_f0("اختر صنف للتعديل عليه")
        End If
    End Sub
End Class
