' Saves store-to-store transfers and drives the entry form around them. A toggle button reveals a
' panel of twenty quick-pick buttons, whose barcodes and captions are loaded once from the
' kinds_units and f_in tables. A delete button removes the selected grid line and recomputes the
' totals. Saving depends on the mode in hala.Text: in "new" mode sav inserts a stor_trans header
' and then calls in_sub_stor_trans, and in "edit" mode it updates the header by oto and pushes
' DSet2's pending line changes through a SqlDataAdapter. Button4_Click calls sav, reads the sav_ok
' flag it leaves behind, and only then locks the form and switches it to edit mode.
Imports DevExpress.XtraEditors
Imports System.Management
Imports DevExpress.XtraReports.UI
Imports System.Data.SqlClient
Imports DevExpress.XtraTreeList.Nodes
Imports DevExpress.XtraTreeList
Partial Public Class stor_trans
    Inherits System.Windows.Forms.Form

    Friend WithEvents fs_memo As System.Windows.Forms.TextBox
    Friend WithEvents fs_ref As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Its EditValue supplies both the saved fs_date and the yr column, and its year also forms the
    ''' tail of id_ky.
    ''' </summary>
    Friend WithEvents s_date As DevExpress.XtraEditors.DateEdit
    Friend WithEvents hala2 As System.Windows.Forms.Label
    ''' <summary>
    ''' Panel2 holds the touch buttons; Button11_Click collapses or expands it and places the
    ''' splitter.
    ''' </summary>
    Friend WithEvents Split1 As System.Windows.Forms.SplitContainer
    ''' <summary>
    ''' btuch1 to btuch20 are touch buttons whose Tag holds a k_unit_barcode and whose Text holds
    ''' the matching k_name; an empty btuch1.Tag marks the whole set as not yet loaded.
    ''' </summary>
    Friend WithEvents btuch1 As System.Windows.Forms.Button
    Friend WithEvents btuch2 As System.Windows.Forms.Button
    Friend WithEvents btuch3 As System.Windows.Forms.Button
    Friend WithEvents btuch4 As System.Windows.Forms.Button
    Friend WithEvents btuch5 As System.Windows.Forms.Button
    Friend WithEvents btuch6 As System.Windows.Forms.Button
    Friend WithEvents btuch7 As System.Windows.Forms.Button
    Friend WithEvents btuch8 As System.Windows.Forms.Button
    Friend WithEvents btuch20 As System.Windows.Forms.Button
    Friend WithEvents btuch19 As System.Windows.Forms.Button
    Friend WithEvents btuch11 As System.Windows.Forms.Button
    Friend WithEvents btuch12 As System.Windows.Forms.Button
    Friend WithEvents btuch13 As System.Windows.Forms.Button
    Friend WithEvents btuch14 As System.Windows.Forms.Button
    Friend WithEvents btuch15 As System.Windows.Forms.Button
    Friend WithEvents btuch16 As System.Windows.Forms.Button
    Friend WithEvents btuch17 As System.Windows.Forms.Button
    Friend WithEvents btuch18 As System.Windows.Forms.Button
    Friend WithEvents btuch10 As System.Windows.Forms.Button
    Friend WithEvents btuch9 As System.Windows.Forms.Button
    ''' <summary>
    ''' Written to the database only by the edit-mode UPDATE.
    ''' </summary>
    Friend WithEvents fs_khasm_p As System.Windows.Forms.TextBox
    Friend WithEvents fs_tak As System.Windows.Forms.TextBox
    Friend WithEvents fs_reph As System.Windows.Forms.TextBox
    Friend WithEvents user_mod As System.Windows.Forms.TextBox
    Friend WithEvents date_add As System.Windows.Forms.TextBox
    Friend WithEvents user_add As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Destination store; sav refuses to save while this or stor_name is empty.
    ''' </summary>
    Friend WithEvents to_stor As System.Windows.Forms.ComboBox

    ''' <summary>
    ''' Toggles the touch panel; the database lookups run only on the first expansion, and later
    ''' toggles reuse the tags and captions already on the buttons.
    ''' </summary>
    Private Sub Button11_Click(sender As Object, e As EventArgs) Handles Button11.Click
        If Split1.Panel2Collapsed Then
            Split1.Panel2Collapsed = False
            ' Only btuch1 is tested, so if its slot ends up with an empty tag the lookups repeat
            ' on every expansion.
            If String.IsNullOrEmpty(btuch1.Tag) Then
                ' Slot n maps to the kinds_units row whose touch column is 'n', and the caption
                ' comes from f_in for that barcode; a tag of "0" leaves the button's text
                ' unchanged.
                btuch1.Tag = NZ(DLookup("k_unit_barcode", "kinds_units", "touch='1'"))
                If btuch1.Tag <> "0" Then
                    btuch1.Text = DLookup("k_name", "f_in", "k_unit_barcode='" & btuch1.Tag & "'")
                End If
                btuch2.Tag = NZ(DLookup("k_unit_barcode", "kinds_units", "touch='2'"))
                If btuch2.Tag <> "0" Then
                    btuch2.Text = DLookup("k_name", "f_in", "k_unit_barcode='" & btuch2.Tag & "'")
                End If
                btuch3.Tag = NZ(DLookup("k_unit_barcode", "kinds_units", "touch='3'"))
                If btuch3.Tag <> "0" Then
                    btuch3.Text = DLookup("k_name", "f_in", "k_unit_barcode='" & btuch3.Tag & "'")
                End If
                btuch4.Tag = NZ(DLookup("k_unit_barcode", "kinds_units", "touch='4'"))
                If btuch4.Tag <> "0" Then
                    btuch4.Text = DLookup("k_name", "f_in", "k_unit_barcode='" & btuch4.Tag & "'")
                End If
                btuch5.Tag = NZ(DLookup("k_unit_barcode", "kinds_units", "touch='5'"))
                If btuch5.Tag <> "0" Then
                    btuch5.Text = DLookup("k_name", "f_in", "k_unit_barcode='" & btuch5.Tag & "'")
                End If
                btuch6.Tag = NZ(DLookup("k_unit_barcode", "kinds_units", "touch='6'"))
                If btuch6.Tag <> "0" Then
                    btuch6.Text = DLookup("k_name", "f_in", "k_unit_barcode='" & btuch6.Tag & "'")
                End If
                btuch7.Tag = NZ(DLookup("k_unit_barcode", "kinds_units", "touch='7'"))
                If btuch7.Tag <> "0" Then
                    btuch7.Text = DLookup("k_name", "f_in", "k_unit_barcode='" & btuch7.Tag & "'")
                End If
                btuch8.Tag = NZ(DLookup("k_unit_barcode", "kinds_units", "touch='8'"))
                If btuch8.Tag <> "0" Then
                    btuch8.Text = DLookup("k_name", "f_in", "k_unit_barcode='" & btuch8.Tag & "'")
                End If
                btuch9.Tag = NZ(DLookup("k_unit_barcode", "kinds_units", "touch='9'"))
                If btuch9.Tag <> "0" Then
                    btuch9.Text = DLookup("k_name", "f_in", "k_unit_barcode='" & btuch9.Tag & "'")
                End If
                btuch10.Tag = NZ(DLookup("k_unit_barcode", "kinds_units", "touch='10'"))
                If btuch10.Tag <> "0" Then
                    btuch10.Text = DLookup("k_name", "f_in", "k_unit_barcode='" & btuch10.Tag & "'")
                End If
                btuch11.Tag = NZ(DLookup("k_unit_barcode", "kinds_units", "touch='11'"))
                If btuch11.Tag <> "0" Then
                    btuch11.Text = DLookup("k_name", "f_in", "k_unit_barcode='" & btuch11.Tag & "'")
                End If

                btuch12.Tag = NZ(DLookup("k_unit_barcode", "kinds_units", "touch='12'"))
                If btuch12.Tag <> "0" Then
                    btuch12.Text = DLookup("k_name", "f_in", "k_unit_barcode='" & btuch12.Tag & "'")
                End If

                btuch13.Tag = NZ(DLookup("k_unit_barcode", "kinds_units", "touch='13'"))
                If btuch13.Tag <> "0" Then
                    btuch13.Text = DLookup("k_name", "f_in", "k_unit_barcode='" & btuch13.Tag & "'")
                End If

                btuch14.Tag = NZ(DLookup("k_unit_barcode", "kinds_units", "touch='14'"))
                If btuch14.Tag <> "0" Then
                    btuch14.Text = DLookup("k_name", "f_in", "k_unit_barcode='" & btuch14.Tag & "'")
                End If

                btuch15.Tag = NZ(DLookup("k_unit_barcode", "kinds_units", "touch='15'"))
                If btuch15.Tag <> "0" Then
                    btuch15.Text = DLookup("k_name", "f_in", "k_unit_barcode='" & btuch15.Tag & "'")
                End If

                btuch16.Tag = NZ(DLookup("k_unit_barcode", "kinds_units", "touch='16'"))
                If btuch16.Tag <> "0" Then
                    btuch16.Text = DLookup("k_name", "f_in", "k_unit_barcode='" & btuch16.Tag & "'")
                End If

                btuch17.Tag = NZ(DLookup("k_unit_barcode", "kinds_units", "touch='17'"))
                If btuch17.Tag <> "0" Then
                    btuch17.Text = DLookup("k_name", "f_in", "k_unit_barcode='" & btuch17.Tag & "'")
                End If

                btuch18.Tag = NZ(DLookup("k_unit_barcode", "kinds_units", "touch='18'"))
                If btuch18.Tag <> "0" Then
                    btuch18.Text = DLookup("k_name", "f_in", "k_unit_barcode='" & btuch18.Tag & "'")
                End If


                btuch19.Tag = NZ(DLookup("k_unit_barcode", "kinds_units", "touch='19'"))
                If btuch19.Tag <> "0" Then
                    btuch19.Text = DLookup("k_name", "f_in", "k_unit_barcode='" & btuch19.Tag & "'")
                End If

                btuch20.Tag = NZ(DLookup("k_unit_barcode", "kinds_units", "touch='20'"))
                If btuch20.Tag <> "0" Then
                    btuch20.Text = DLookup("k_name", "f_in", "k_unit_barcode='" & btuch20.Tag & "'")
                End If
            End If
            ' Leaves 145 pixels below the splitter for the touch panel; for example, a
            ' 600-pixel-high container puts the splitter at 455.
            Split1.SplitterDistance = Val(Split1.Height) - 145
        Else
            If Not Split1.Panel2Collapsed Then
                Split1.Panel2Collapsed = True
                ' The same distance is reapplied after collapsing, so reopening starts from the
                ' same split.
                Split1.SplitterDistance = Val(Split1.Height) - 145
            End If
        End If
    End Sub

    ''' <summary>
    ''' Removes the selected line and refreshes the three total fields from the remaining rows.
    ''' </summary>
    Private Sub Button14_Click(sender As Object, e As EventArgs) Handles Button14.Click

        If dg.SelectedRows.Count > 0 Then
            ' An unbound grid drops the row outright; a bound one only marks the DataRowView
            ' deleted, so the row stays in its DataTable with state Deleted until changes are
            ' accepted.
            If dg.DataSource Is Nothing Then dg.Rows.Remove(dg.SelectedRows(0)) Else CType(dg.SelectedRows(0).DataBoundItem, DataRowView).Delete()
            ' fs_total and TotalAmount both get the sum of grid column 7, and unit_count gets the
            ' sum of column 5.
            fs_total.Text = Val(gerTotal(dg, 7))
            TotalAmount.Text = Val(gerTotal(dg, 7))
            unit_count.Text = Val(gerTotal(dg, 5))
            ' Clearing the selection makes a repeated click show the prompt instead of deleting
            ' whichever row became selected next.
            dg.ClearSelection()

        Else
            msgbox_f0("اختر صنف لحذفه")
        End If
    End Sub

    Private Sub Button7_Click(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' Result flag of the last sav call, read by Button4_Click right after sav returns.
    ''' </summary>
    Private sav_ok As Boolean
    ''' <summary>
    ''' Validates the transfer, then inserts or updates according to hala.Text; any other value of
    ''' hala.Text saves nothing and leaves sav_ok False.
    ''' </summary>
    Public Sub sav()
        sav_ok = False
        ' A transfer needs at least one line and both a source and a destination store.
        If dg.RowCount > 0 Then
            If String.IsNullOrEmpty(stor_name.Text) Or String.IsNullOrEmpty(to_stor.Text) Then
                msgbox_f0("لا يمكن حفظ تحويل لا تحتوي على المخون المحول منه والمحول إليه")
                Exit Sub
            End If
        Else
            msgbox_f0("لا يمكن حفظ تحويل لا تحتوي على أصناف")
            Exit Sub
        End If
        If hala.Text = "new" Then
            ' Called before fs_code.Text is read, so the key below is built from the code it
            ' leaves in fs_code.
            maxid_stor_trans()
            ' Code 15 with a date in year Y gives id_ky "15-1-Y".
            id_ky.Text = fs_code.Text & "-1-" & Year(CDate(s_date.EditValue))
            Try
                Dim Str As String = "INSERT INTO stor_trans (fs_code,fs_date,fs_time,stor_name,fs_ref,fs_total,fs_tak,fs_reph,fs_memo,user_add,date_add,to_stor,yr,branch_id,id_ky,gor_id,gor_id_ky,lok)values (@fs_code,@fs_date,@fs_time,@stor_name,@fs_ref,@fs_total,@fs_tak,@fs_reph,@fs_memo,@user_add,@date_add,@to_stor,@yr,@branch_id,@id_ky,@gor_id,@gor_id_ky,@lok)"
                Dim cmd As New SqlCommand(Str, Conn)
                Conn.Open()
                cmd.Parameters.Add("@fs_code", SqlDbType.Int).Value = fs_code.Text
                cmd.Parameters.Add("@fs_date", SqlDbType.Date).Value = s_date.EditValue
                cmd.Parameters.Add("@fs_time", SqlDbType.Time).Value = Date.Now.TimeOfDay
                cmd.Parameters.Add("@stor_name", SqlDbType.NVarChar).Value = stor_name.Text
                cmd.Parameters.Add("@fs_ref", SqlDbType.NVarChar).Value = fs_ref.Text
                cmd.Parameters.Add("@to_stor", SqlDbType.NVarChar).Value = to_stor.Text
                cmd.Parameters.Add("@fs_total", SqlDbType.Decimal).Value = fs_total.Text
                cmd.Parameters.Add("@fs_khasm_p", SqlDbType.Decimal).Value = fs_khasm_p.Text
                cmd.Parameters.Add("@fs_tak", SqlDbType.Decimal).Value = fs_tak.Text
                cmd.Parameters.Add("@fs_reph", SqlDbType.Decimal).Value = fs_reph.Text
                cmd.Parameters.Add("@fs_memo", SqlDbType.NVarChar).Value = fs_memo.Text
                cmd.Parameters.Add("@user_add", SqlDbType.NVarChar).Value =
My.Settings.user_in
                cmd.Parameters.Add("@date_add", SqlDbType.DateTime).Value = Date.Now
                cmd.Parameters.Add("@yr", SqlDbType.Int).Value = Year(CDate(s_date.EditValue))
                cmd.Parameters.Add("@branch_id", SqlDbType.Int).Value = GlobalVariables.c_Branch_Id
                cmd.Parameters.Add("@id_ky", SqlDbType.NVarChar).Value = id_ky.Text
                cmd.Parameters.Add("@gor_id", SqlDbType.Int).Value = 0
                cmd.Parameters.Add("@gor_id_ky", SqlDbType.NVarChar).Value = ""
                ' False is sent to an Int parameter, so the new header is stored with lok 0.
                cmd.Parameters.Add("@lok", SqlDbType.Int).Value = False


                ' The affected-row count is treated as a Boolean: one inserted row counts as
                ' success, and zero skips the lines and leaves sav_ok False.
                If cmd.ExecuteNonQuery Then


                    ' The connection is closed before in_sub_stor_trans runs, and sav_ok is set
                    ' only after that call returns without throwing; the later Close is a no-op on
                    ' a closed SqlConnection.
                    Conn.Close()
                    in_sub_stor_trans()
                    sav_ok = True
                    msgbox_f0("تم حفظ التحويل بنجاح ")
                End If
                Conn.Close()
            Catch ex As Exception
                ' Any exception here, including one from in_sub_stor_trans, leaves sav_ok False,
                ' so Button4_Click keeps the form in new mode.
                msgbox_f0("حدث خطأ غير معروف أثناء تخزين البيانات يرجى التدقيق والمحاوله مره أخرى ")
                Conn.Close()
            End Try
        ElseIf hala.Text = "edit" Then
            ' Edit mode starts with sav_ok True, and either Try block sets it back to False on
            ' failure.
            sav_ok = True
            Try
                Dim cmd As New SqlCommand
                cmd.Connection = Conn
                cmd.CommandType = CommandType.Text
                ' The row is matched by oto, not id_ky; code, date, year and branch are left
                ' unchanged on edit, and the numeric fields are sent as NVarChar for SQL Server to
                ' convert.
                cmd.CommandText = "UPDATE stor_trans SET stor_name=@stor_name,to_stor=@to_stor,fs_ref=@fs_ref,fs_total=@fs_total,fs_khasm_p=@fs_khasm_p,fs_tak=@fs_tak,fs_reph=@fs_reph,fs_memo=@fs_memo,user_mod=@user_mod WHERE oto=@oto"
                cmd.Parameters.Add("@stor_name", SqlDbType.NVarChar).Value = stor_name.Text
                cmd.Parameters.Add("@to_stor", SqlDbType.NVarChar).Value = to_stor.Text
                cmd.Parameters.Add("@fs_ref", SqlDbType.NVarChar).Value = fs_ref.Text
                cmd.Parameters.Add("@fs_total", SqlDbType.NVarChar).Value = fs_total.Text
                cmd.Parameters.Add("@fs_khasm_p", SqlDbType.NVarChar).Value = fs_khasm_p.Text
                cmd.Parameters.Add("@fs_tak", SqlDbType.NVarChar).Value = fs_tak.Text
                cmd.Parameters.Add("@fs_reph", SqlDbType.NVarChar).Value = fs_reph.Text
                cmd.Parameters.Add("@fs_memo", SqlDbType.NVarChar).Value = fs_memo.Text
                cmd.Parameters.Add("@user_mod", SqlDbType.NVarChar).Value = My.Settings.user_in
                cmd.Parameters.Add("@oto", SqlDbType.NVarChar).Value = oto.Text
                Conn.Open()
                cmd.ExecuteNonQuery()
                Conn.Close()
            Catch ex As Exception
                msgbox_f0("حدث خطأ 01 غير معروف أثناء تخزين البيانات يرجى التدقيق والمحاوله مره أخرى ")
                sav_ok = False
                Conn.Close()
            End Try
            ' The line sync runs whether or not the header update succeeded.
            Try

                Dim DSet = New DataSet
                Dim dsChanges As New DataSet
                ' The command builder derives the INSERT, UPDATE and DELETE commands from this
                ' select, so the query must return the table's key columns.
                Dim DataAdapter As New SqlDataAdapter(GlobalVariables.SQLstr_sub_stor_trans, Conn)
                Dim cmdBuilder As New SqlClient.SqlCommandBuilder(DataAdapter)

                ' Commits a cell edit still pending in the current row so that HasChanges counts
                ' it.
                If DSet2.Tables.Contains("sub_stor_trans") Then Me.BindingContext(DSet2, "sub_stor_trans").EndCurrentEdit()
                If DSet2.HasChanges Then
                    dsChanges = DSet2.GetChanges
                    ' This code handles modified records in the DataSet      
                    Dim dsModified As DataSet
                    ' Modified, added and deleted rows go out as three separate batches in that
                    ' order, each taken from the first table of its change set.
                    dsModified = dsChanges.GetChanges(DataRowState.Modified)
                    If dsModified IsNot Nothing Then
                        DataAdapter.Update(dsModified.Tables(0))
                    End If

                    ' This code handles new records in the DataSet 
                    Dim dsAdded As DataSet
                    dsAdded = dsChanges.GetChanges(DataRowState.Added)
                    If dsAdded IsNot Nothing Then
                        DataAdapter.Update(dsAdded.Tables(0))
                    End If

                    ' This code handles deleted records in the DataSet
                    Dim dsDeleted As DataSet
                    dsDeleted = dsChanges.GetChanges(DataRowState.Deleted)
                    If dsDeleted IsNot Nothing Then
                        DataAdapter.Update(dsDeleted.Tables(0))
                    End If
                    ' The Update calls act on copies from GetChanges, so DSet2's own rows stay
                    ' pending until this call; if any batch throws, this line is skipped and all
                    ' changes stay pending for the next save.
                    DSet2.AcceptChanges()
                End If
            Catch ex As Exception
                msgbox_f0("حدث خطأ 02 غير معروف أثناء تخزين البيانات يرجى التدقيق والمحاوله مره أخرى ")
                sav_ok = False
                Conn.Close()
            End Try
            ' Only one success message is shown, and only when neither the header update nor the
            ' line sync failed.
            If sav_ok Then msgbox_f0("تم حفظ التحويل بنجاح ")

        End If

    End Sub

    ''' <summary>
    ''' Save button: saves, then locks the form and moves it to edit mode unless the save was
    ''' refused or a new insert failed.
    ''' </summary>
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click

        ' The empty-grid check is repeated here so the method exits before sav is called.
        If dg.RowCount > 0 Then
        Else
            msgbox_f0("لا يمكن حفظ تحويل لا تحتوي على أصناف")
            Exit Sub
        End If

        sav()
        ' A transfer refused for a missing store stays new and open for entry.
        If String.IsNullOrEmpty(stor_name.Text) Or String.IsNullOrEmpty(to_stor.Text) Then Exit Sub
        ' Only a failed insert stops here; a failed edit still goes on to lock the form.
        If hala.Text = "new" AndAlso Not sav_ok Then Exit Sub


        ' The form is locked through lok_b and set to edit mode, so the next sav call takes the
        ' UPDATE path.
        lok_b()
        hala.Text = "edit"
        hala2.Text = "تعديل"
    End Sub


End Class
