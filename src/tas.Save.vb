' Holds the form's save logic and a panel of quick-pick buttons. Button11_Click shows or hides the
' lower pane of Split1. On its first opening it fills twenty buttons with barcodes and names,
' looked up by touch slot. Button14_Click removes a grid row and recomputes the totals shown on
' the form. Button4_Click calls sav, which works in the mode held in hala.Text: it either inserts
' a new header with its detail rows, or updates an existing header and pushes the grid's DataSet
' changes. sav_ok carries the result back, so a failed insert leaves the form in new mode.
Imports DevExpress.XtraEditors
Imports System.Data.SqlClient
Partial Public Class tas
    Inherits System.Windows.Forms.Form

    Friend WithEvents fs_memo As System.Windows.Forms.TextBox
    Friend WithEvents fs_ref As System.Windows.Forms.TextBox
    Friend WithEvents s_date As DevExpress.XtraEditors.DateEdit
    Friend WithEvents hala2 As System.Windows.Forms.Label
    Friend WithEvents Split1 As System.Windows.Forms.SplitContainer
    ''' <summary>
    ''' Each btuch button's Tag holds the k_unit_barcode found for its touch slot, and its Text
    ''' holds the matching k_name; Button11_Click fills them.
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
    ''' <summary>
    ''' Result of the last sav call. It is set False when sav starts, and True after an insert that
    ''' affected a row or an edit whose two phases both ran without an exception; Button4_Click
    ''' reads it.
    ''' </summary>
    Private sav_ok As Boolean

    ''' <summary>
    ''' Toggles the lower pane of Split1 and places the splitter 145 pixels above the container's
    ''' bottom edge, so a height of 600 gives a distance of 455.
    ''' </summary>
    Private Sub Button11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button11.Click
        If Split1.Panel2Collapsed Then
            Split1.Panel2Collapsed = False
            ' The lookups run only while btuch1.Tag is still empty, so they happen on the first
            ' opening and their results are reused afterwards; slot n reads the barcode whose
            ' touch column equals n.
            If String.IsNullOrEmpty(btuch1.Tag) Then
                btuch1.Tag = NZ(DLookup("k_unit_barcode", "kinds_units", "touch='1'"))
                ' A button's Text is replaced only when its Tag differs from "0"; otherwise it
                ' keeps the text it already had.
                If btuch1.Tag <> "0" Then btuch1.Text = DLookup("k_name", "f_in", "k_unit_barcode='" & btuch1.Tag & "'")
                btuch2.Tag = NZ(DLookup("k_unit_barcode", "kinds_units", "touch='2'"))
                If btuch2.Tag <> "0" Then btuch2.Text = DLookup("k_name", "f_in", "k_unit_barcode='" & btuch2.Tag & "'")
                btuch3.Tag = NZ(DLookup("k_unit_barcode", "kinds_units", "touch='3'"))
                If btuch3.Tag <> "0" Then btuch3.Text = DLookup("k_name", "f_in", "k_unit_barcode='" & btuch3.Tag & "'")
                btuch4.Tag = NZ(DLookup("k_unit_barcode", "kinds_units", "touch='4'"))
                If btuch4.Tag <> "0" Then btuch4.Text = DLookup("k_name", "f_in", "k_unit_barcode='" & btuch4.Tag & "'")
                btuch5.Tag = NZ(DLookup("k_unit_barcode", "kinds_units", "touch='5'"))
                If btuch5.Tag <> "0" Then btuch5.Text = DLookup("k_name", "f_in", "k_unit_barcode='" & btuch5.Tag & "'")
                btuch6.Tag = NZ(DLookup("k_unit_barcode", "kinds_units", "touch='6'"))
                If btuch6.Tag <> "0" Then btuch6.Text = DLookup("k_name", "f_in", "k_unit_barcode='" & btuch6.Tag & "'")
                btuch7.Tag = NZ(DLookup("k_unit_barcode", "kinds_units", "touch='7'"))
                If btuch7.Tag <> "0" Then btuch7.Text = DLookup("k_name", "f_in", "k_unit_barcode='" & btuch7.Tag & "'")
                btuch8.Tag = NZ(DLookup("k_unit_barcode", "kinds_units", "touch='8'"))
                If btuch8.Tag <> "0" Then btuch8.Text = DLookup("k_name", "f_in", "k_unit_barcode='" & btuch8.Tag & "'")
                btuch9.Tag = NZ(DLookup("k_unit_barcode", "kinds_units", "touch='9'"))
                If btuch9.Tag <> "0" Then btuch9.Text = DLookup("k_name", "f_in", "k_unit_barcode='" & btuch9.Tag & "'")
                btuch10.Tag = NZ(DLookup("k_unit_barcode", "kinds_units", "touch='10'"))
                If btuch10.Tag <> "0" Then btuch10.Text = DLookup("k_name", "f_in", "k_unit_barcode='" & btuch10.Tag & "'")
                btuch11.Tag = NZ(DLookup("k_unit_barcode", "kinds_units", "touch='11'"))
                If btuch11.Tag <> "0" Then btuch11.Text = DLookup("k_name", "f_in", "k_unit_barcode='" & btuch11.Tag & "'")
                btuch12.Tag = NZ(DLookup("k_unit_barcode", "kinds_units", "touch='12'"))
                If btuch12.Tag <> "0" Then btuch12.Text = DLookup("k_name", "f_in", "k_unit_barcode='" & btuch12.Tag & "'")
                btuch13.Tag = NZ(DLookup("k_unit_barcode", "kinds_units", "touch='13'"))
                If btuch13.Tag <> "0" Then btuch13.Text = DLookup("k_name", "f_in", "k_unit_barcode='" & btuch13.Tag & "'")
                btuch14.Tag = NZ(DLookup("k_unit_barcode", "kinds_units", "touch='14'"))
                If btuch14.Tag <> "0" Then btuch14.Text = DLookup("k_name", "f_in", "k_unit_barcode='" & btuch14.Tag & "'")
                btuch15.Tag = NZ(DLookup("k_unit_barcode", "kinds_units", "touch='15'"))
                If btuch15.Tag <> "0" Then btuch15.Text = DLookup("k_name", "f_in", "k_unit_barcode='" & btuch15.Tag & "'")
                btuch16.Tag = NZ(DLookup("k_unit_barcode", "kinds_units", "touch='16'"))
                If btuch16.Tag <> "0" Then btuch16.Text = DLookup("k_name", "f_in", "k_unit_barcode='" & btuch16.Tag & "'")
                btuch17.Tag = NZ(DLookup("k_unit_barcode", "kinds_units", "touch='17'"))
                If btuch17.Tag <> "0" Then btuch17.Text = DLookup("k_name", "f_in", "k_unit_barcode='" & btuch17.Tag & "'")
                btuch18.Tag = NZ(DLookup("k_unit_barcode", "kinds_units", "touch='18'"))
                If btuch18.Tag <> "0" Then btuch18.Text = DLookup("k_name", "f_in", "k_unit_barcode='" & btuch18.Tag & "'")
                btuch19.Tag = NZ(DLookup("k_unit_barcode", "kinds_units", "touch='19'"))
                If btuch19.Tag <> "0" Then btuch19.Text = DLookup("k_name", "f_in", "k_unit_barcode='" & btuch19.Tag & "'")
                btuch20.Tag = NZ(DLookup("k_unit_barcode", "kinds_units", "touch='20'"))
                If btuch20.Tag <> "0" Then btuch20.Text = DLookup("k_name", "f_in", "k_unit_barcode='" & btuch20.Tag & "'")
            End If
            Split1.SplitterDistance = CInt(Val(Split1.Height) - 145)
        Else
            ' Collapsing uses the same 145-pixel offset and leaves the loaded Tags in place, so
            ' reopening skips the lookups.
            If Not Split1.Panel2Collapsed Then
                Split1.Panel2Collapsed = True
                Split1.SplitterDistance = CInt(Val(Split1.Height) - 145)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Deletes only the first selected row. With no DataSource the row leaves the grid only. With a
    ''' bound source the DataRowView is deleted, which marks an existing row Deleted so the edit
    ''' branch of sav can send a DELETE for it; a row added since the last AcceptChanges is simply
    ''' removed.
    ''' </summary>
    Private Sub Button14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button14.Click
        If dg.SelectedRows.Count > 0 Then
            If dg.DataSource Is Nothing Then dg.Rows.Remove(dg.SelectedRows(0)) Else CType(dg.SelectedRows(0).DataBoundItem, DataRowView).Delete()
            ' Totals are recomputed from the remaining rows: column 7 feeds both fs_total and
            ' TotalAmount, and column 5 gives unit_count; Val yields 0 when the result doesn't
            ' start with a number.
            fs_total.Text = Val(gerTotal(dg, 7))
            TotalAmount.Text = Val(gerTotal(dg, 7))
            unit_count.Text = Val(gerTotal(dg, 5))
            dg.ClearSelection()
        Else
            msgbox_f0("اختر صنف لحذفه")
        End If
    End Sub

    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
    ''' <summary>
    ''' Saves the form in the mode named by hala.Text, "new" or "edit"; any other value passes the
    ''' checks and writes nothing. Callers read sav_ok afterwards.
    ''' </summary>
    Public Sub sav()
        sav_ok = False
        ' An empty grid or an empty stor_name stops the save before any database work and leaves
        ' sav_ok False.
        If dg.RowCount > 0 Then
            If String.IsNullOrEmpty(stor_name.Text) Then
                msgbox_f0("لا يمكن حفظ كشف لا تحتوي على المخون المحول منه والمحول إليه")
                Return
            End If
        Else
            msgbox_f0("لا يمكن حفظ كشف لا تحتوي على أصناف")
            Return
        End If
        If hala.Text = "new" Then
            ' maxid_tas runs first; id_ky is then built from fs_code.Text and the year of s_date,
            ' so code 25 gives "25-1-" followed by that year.
            maxid_tas()
            id_ky.Text = fs_code.Text & "-1-" & Year(s_date.EditValue)
            Try
                Dim des As String = "INSERT INTO tas " & _
    "(fs_code,fs_date,fs_time,stor_name,fs_ref,fs_total,fs_tak,fs_reph,fs_memo,user_add,date_add,to_stor,yr,branch_id,id_ky,gor_id,gor_id_ky,lok)" & _
     "values (@fs_code,@fs_date,@fs_time,@stor_name,@fs_ref,@fs_total,@fs_tak,@fs_reph,@fs_memo,@user_add,@date_add,@to_stor,@yr,@branch_id,@id_ky,@gor_id,@gor_id_ky,@lok)"

                Dim cmd As New SqlCommand(des, Conn)
                Conn.Open()
                ' Values are passed as text and converted to the declared SQL types when the
                ' command executes; text that doesn't convert raises an exception, which the Catch
                ' below reports.
                cmd.Parameters.Add("@fs_code", SqlDbType.Int).Value = fs_code.Text
                cmd.Parameters.Add("@fs_date", SqlDbType.Date).Value = s_date.EditValue
                cmd.Parameters.Add("@fs_time", SqlDbType.Time).Value = Date.Now.TimeOfDay
                cmd.Parameters.Add("@stor_name", SqlDbType.NVarChar).Value = stor_name.Text
                cmd.Parameters.Add("@to_stor", SqlDbType.NVarChar).Value = ""
                cmd.Parameters.Add("@fs_ref", SqlDbType.NVarChar).Value = fs_ref.Text
                cmd.Parameters.Add("@fs_total", SqlDbType.Decimal).Value = fs_total.Text
                cmd.Parameters.Add("@fs_khasm_p", SqlDbType.Decimal).Value = fs_khasm_p.Text
                cmd.Parameters.Add("@fs_tak", SqlDbType.Decimal).Value = fs_tak.Text
                cmd.Parameters.Add("@fs_reph", SqlDbType.Decimal).Value = fs_reph.Text
                cmd.Parameters.Add("@fs_memo", SqlDbType.NVarChar).Value = fs_memo.Text
                cmd.Parameters.Add("@user_add", SqlDbType.NVarChar).Value = My.Settings.user_in
                cmd.Parameters.Add("@date_add", SqlDbType.DateTime).Value = Date.Now
                cmd.Parameters.Add("@yr", SqlDbType.Int).Value = Year(s_date.EditValue)
                cmd.Parameters.Add("@branch_id", SqlDbType.Int).Value = GlobalVariables.c_Branch_Id
                cmd.Parameters.Add("@id_ky", SqlDbType.NVarChar).Value = id_ky.Text
                cmd.Parameters.Add("@gor_id", SqlDbType.Int).Value = 0
                cmd.Parameters.Add("@gor_id_ky", SqlDbType.NVarChar).Value = ""
                ' False goes into the Int parameter @lok, so the header is stored with lok 0.
                cmd.Parameters.Add("@lok", SqlDbType.Int).Value = False
                ' Only a non-zero affected-row count leads to in_sub_tas writing the detail rows
                ' and sav_ok becoming True; with zero rows the method ends silently with sav_ok
                ' still False.
                If cmd.ExecuteNonQuery <> 0 Then
                    ' Conn is closed before in_sub_tas so that later code can open the same shared
                    ' connection again; opening an already open SqlConnection throws.
                    Conn.Close()
                    in_sub_tas()
                    sav_ok = True
                    msgbox_f0("تم حفظ الكشف بنجاح ")
                End If
                ' Closing again is harmless when Conn was already closed on the success path.
                Conn.Close()
            Catch ex As Exception
                msgbox_f0("حدث خطأ غير معروف أثناء تخزين البيانات يرجى التدقيق والمحاوله مره أخرى ")
                Conn.Close()
            End Try
        ElseIf hala.Text = "edit" Then
            ' sav_ok starts True here and each Catch below resets it, so the success message
            ' appears only when both the header update and the detail sync finish.
            sav_ok = True
            Try
                Dim com As New SqlCommand()
                com.Connection = Conn
                com.CommandType = CommandType.Text
                ' The header row is found by its oto key; fs_code, fs_date and id_ky are not
                ' changed by an edit.
                com.CommandText = "UPDATE tas SET stor_name=@stor_name,fs_ref=@fs_ref,fs_total=@fs_total,fs_khasm_p=@fs_khasm_p,fs_tak=@fs_tak,fs_reph=@fs_reph,fs_memo=@fs_memo,user_mod=@user_mod WHERE oto=@oto"
                com.Parameters.AddWithValue("@stor_name", stor_name.Text)
                com.Parameters.AddWithValue("@fs_ref", fs_ref.Text)
                com.Parameters.AddWithValue("@fs_total", fs_total.Text)
                com.Parameters.AddWithValue("@fs_khasm_p", fs_khasm_p.Text)
                com.Parameters.AddWithValue("@fs_tak", fs_tak.Text)
                com.Parameters.AddWithValue("@fs_reph", fs_reph.Text)
                com.Parameters.AddWithValue("@fs_memo", fs_memo.Text)
                com.Parameters.AddWithValue("@user_mod", My.Settings.user_in & "")
                com.Parameters.AddWithValue("@oto", oto.Text)
                Conn.Open()
                com.ExecuteNonQuery()
                Conn.Close()
            Catch ex As Exception
                msgbox_f0("حدث خطأ 01 غير معروف أثناء تخزين البيانات يرجى التدقيق والمحاوله مره أخرى ")
                sav_ok = False
                Conn.Close()
            End Try
            Try
                Dim DSet As New DataSet
                Dim DsetChanged As New DataSet
                Dim dataAdapter As New SqlDataAdapter(GlobalVariables.SQLstr_sub_tas, Conn)
                ' SqlCommandBuilder derives the INSERT, UPDATE and DELETE commands from the SELECT
                ' in GlobalVariables.SQLstr_sub_tas, so that query has to return the table's key
                ' column.
                Dim builder As New SqlCommandBuilder(dataAdapter) 'are the SQL statements we need
                ' EndCurrentEdit commits a cell edit still pending in the grid to DSet2; without
                ' it HasChanges would miss that edit.
                If DSet2.Tables.Contains("sub_tas") Then Me.BindingContext(DSet2, "sub_tas").EndCurrentEdit() '(BindingContex needed since data is bound to myDataGridView)
                If DSet2.HasChanges() Then
                    ' GetChanges copies only the changed rows. These are sent in three passes
                    ' (modified, then added, then deleted), each on the first table of the copy
                    ' and skipped when no rows of that state exist. The adapter opens and closes
                    ' Conn itself for each pass.
                    DSet = DSet2.GetChanges()
                    DsetChanged = DSet.GetChanges(DataRowState.Modified)  'finding changed rows returned
                    If Not DsetChanged Is Nothing Then dataAdapter.Update(DsetChanged.Tables(0))

                    DsetChanged = DSet.GetChanges(DataRowState.Added) 'finding added rows
                    If Not DsetChanged Is Nothing Then dataAdapter.Update(DsetChanged.Tables(0))

                    DsetChanged = DSet.GetChanges(DataRowState.Deleted) 'if rows were deleted from the datagridview, delete them from the original db
                    If Not DsetChanged Is Nothing Then dataAdapter.Update(DsetChanged.Tables(0))

                    ' The updates act on the copy, so AcceptChanges marks DSet2's own rows
                    ' unchanged and keeps the next save from sending them again. If any pass
                    ' throws, this line is skipped and DSet2 keeps all its pending changes,
                    ' including those already written by earlier passes.
                    DSet2.AcceptChanges()
                End If
            Catch ea As Exception
                msgbox_f0("حدث خطأ 02 غير معروف أثناء تخزين البيانات يرجى التدقيق والمحاوله مره أخرى ")
                sav_ok = False
                Conn.Close()
            End Try
            If sav_ok Then msgbox_f0("تم حفظ الكشف بنجاح ")
        End If
    End Sub
    ''' <summary>
    ''' Save button: repeats the empty-grid check, runs sav, then locks the form with lok_b and
    ''' switches it to edit mode. Only a failed save in new mode stops here; in edit mode lok_b and
    ''' the switch run even when sav_ok is False.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        If dg.RowCount > 0 Then
        Else
            msgbox_f0("لا يمكن حفظ كشف لا تحتوي على أصناف")
            Return
        End If
        sav()
        If hala.Text = "new" AndAlso Not sav_ok Then Return
        lok_b()
        ' After a successful insert the form is in edit mode, so the next click takes the UPDATE
        ' branch of sav instead of inserting again.
        hala.Text = "edit"
        hala2.Text = "تعديل"
    End Sub
End Class
