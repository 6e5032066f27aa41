' Lists gornal entries for curnt_year in ListView1, filtered by a date range and text boxes, and
' shows the lines of the selected entry in List2. From the list, an entry can be opened for
' viewing, edited, deleted or printed. Selecting a row copies its oto, gor_id, id_ky, gor_kind and
' s_kind into hidden boxes, and the edit, delete and reset code reads those boxes, so a row must
' be selected first. Each method opens and closes the shared global Conn itself. fill_all_gornal
' keeps its adapter and DataSet in class fields, and print_k binds the report to them, so printing
' shows the last search.
Imports System.Data.SqlClient
Public Class all_gornal
    ''' <summary>
    ''' cmd, da and ds are set by fill_all_gornal and read later by print_k. fil_sub_gornal declares
    ''' locals with the same names, so showing an entry's lines does not replace the report data.
    ''' </summary>
    Dim cmd As SqlCommand
    Dim da As SqlDataAdapter
    Dim ds As DataSet
    Private Sub all_gornal_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The user box is cleared after it is filled, so every filter starts empty. An empty
        ' filter text makes LIKE '%%' match any non-null value.
        ComboBoxData(user0, "users", "U_username", "U_username like'%%'", "U_username")
        gor_kind0.Text = ""
        user0.Text = ""
        ListView1.Items.Clear()
    End Sub

    ''' <summary>
    ''' Writes the next number into gor_id0 on the default gornal instance, so it runs after Button3
    ''' shows that form. With u_separeat "True", only rows of curnt_year count, so numbering is per
    ''' year.
    ''' </summary>
    Sub maxid_gornal()
        Try
            Dim sqlText As String
            If u_separeat = "True" Then
                ' CONVERT to INT makes the maximum numeric. For ids "7" and "12" it gives 12, so
                ' the next id is 13; a text maximum would give "7".
                sqlText = "SELECT max(CONVERT(INT, gor_id)) as id FROM gornal  where yr =@yr"
            Else
                sqlText = "Select max(CONVERT(INT, gor_id)) As id FROM gornal"
            End If
            Dim command As New SqlClient.SqlCommand(sqlText, Conn)
            ' @yr is added in both branches; the query without the year filter simply does not
            ' reference it.
            command.Parameters.AddWithValue("@yr", CStr(curnt_year))
            Dim reader As SqlClient.SqlDataReader
            Conn.Open()
            reader = command.ExecuteReader()
            reader.Read()
            ' MAX yields NULL when no row matches, and that value goes through NZ before the + 1.
            gornal.gor_id0.Text = NZ(reader.Item("id")) + 1

            reader.Close()
            Conn.Close()

        Catch ex As Exception
            Conn.Close()
            ' On any error the number box is emptied so no stale id remains, and the full
            ' exception text is shown.
            gornal.gor_id0.Text = ""
            MsgBox(ex.ToString)
        End Try
    End Sub

    Private Sub Button3_Click(sender As System.Object, e As System.EventArgs) Handles Button3.Click
        ' gornal is the default form instance. A form that is already open is refused, so its
        ' current fields are not overwritten.
        If (Application.OpenForms().OfType(Of gornal).Any) Then
            msgbox_f0(" مفتوح مسبقا  ... يرجى الإغلاق قبل الاستمرار")
        Else
            ' The form is put in new-entry state before Show: today's date and time and hala
            ' "new". The id is fetched after the form is shown.
            gornal.MdiParent = g_mainform
            gornal.gor_date.EditValue = Date.Today
            gornal.gor_time.EditValue = Date.Now
            gornal.aprove.Text = "قيد مبدئي"
            gornal.hala.Text = "new"
            gornal.hala2.Text = "جديد"

            gornal.Show()
            Call maxid_gornal()

        End If
    End Sub

    Private Sub Button10_Click(sender As System.Object, e As System.EventArgs) Handles Button10.Click
        Me.Close()
    End Sub
    Sub fill_all_gornal()
        ' Or checks both bounds. An empty box fails IsDate, so the search stops here.
        If Not IsDate(date_from.Text) Or Not IsDate(date_to.Text) Then
            msgbox_f0("تاريخ غير صالح")
            Exit Sub
        End If
        ListView1.Items.Clear()
        Try
            Conn.Open()
            Dim SQL = String.Empty
            ' The text is converted with the current culture. A text that is not a date was refused
            ' above, since the Leave handlers only warn. The bounds go to the server as date values.
            Dim fromDate As Date = date_from.Text

            Dim toDate As Date = date_to.Text
            SQL = "SELECT * from gornal "
            SQL = SQL & "where gor_date >=@date_from and  gor_date <=@date_to"
            ' Each text filter wraps its box in '%...%'. For example, gor_id00 "12" matches ids
            ' 12, 112 and 120. Rows whose column is NULL never match, even with an empty filter.
            SQL = SQL & " and gor_id like '%' + @gor_id + '%'"
            SQL = SQL & " and gor_kind like '%' + @gor_kind + '%'"
            SQL = SQL & " and aprove like '%' + @aprove + '%'"
            SQL = SQL & " and user_add like '%' + @user_add + '%'"
            ' yr is always limited to curnt_year, whatever u_separeat holds. Both date bounds are
            ' inclusive.
            SQL = SQL & " and yr = @yr"
            SQL = SQL & " and gor_memo like '%' + @gor_memo + '%' ORDER BY gor_id DESC "
            cmd = New SqlCommand(SQL, Conn)
            cmd.Parameters.AddWithValue("@date_from", fromDate)
            cmd.Parameters.AddWithValue("@date_to", toDate)
            cmd.Parameters.AddWithValue("@gor_id", gor_id00.Text)
            cmd.Parameters.AddWithValue("@gor_kind", gor_kind0.Text)
            cmd.Parameters.AddWithValue("@aprove", aprove0.Text)
            cmd.Parameters.AddWithValue("@user_add", user0.Text)
            cmd.Parameters.AddWithValue("@yr", CStr(curnt_year))
            cmd.Parameters.AddWithValue("@gor_memo", gor_memo0.Text)
            da = New SqlDataAdapter(cmd)
            ds = New DataSet()
            ' The table name "Table" is what print_k's DataMember and bindings refer to.
            da.Fill(ds, "Table")

            Dim Counter As Integer = 0
            ' g1 and g2 restart at 0 and add up the maden and dayen columns with Val. Rows of 100
            ' and 250.5 give 350.5.
            g1.Text = 0
            g2.Text = 0
            For Counter = 0 To ds.Tables(0).Rows.Count - 1

                ' This fixes ListView1's column order. Index 0 (oto) becomes the item Text, 4 is
                ' gor_id, 5 gor_kind, 11 id_ky and 12 s_kind. The selection handlers read SubItems
                ' by these indexes, so reordering here means changing them too.
                Dim allAc(12) As String
                allAc(0) = ds.Tables(0).Rows(Counter)("oto").ToString
                ' The shown row number is the 1-based position in the gor_id-descending result,
                ' not a stored value.
                allAc(1) = Counter + 1
                ' CDate, then assignment to a String, turns the date back into text in the current
                ' culture. A midnight time is left out of that text.
                allAc(2) = CDate(ds.Tables(0).Rows(Counter)("gor_date").ToString)
                allAc(3) = ds.Tables(0).Rows(Counter)("gor_time").ToString
                allAc(4) = ds.Tables(0).Rows(Counter)("gor_id").ToString
                allAc(5) = ds.Tables(0).Rows(Counter)("gor_kind").ToString
                allAc(6) = ds.Tables(0).Rows(Counter)("aprove").ToString
                allAc(7) = ds.Tables(0).Rows(Counter)("total_ac_maden").ToString
                allAc(8) = ds.Tables(0).Rows(Counter)("total_ac_dayen").ToString
                allAc(9) = ds.Tables(0).Rows(Counter)("gor_memo").ToString
                allAc(10) = ds.Tables(0).Rows(Counter)("user_add").ToString
                allAc(11) = ds.Tables(0).Rows(Counter)("id_ky").ToString
                allAc(12) = ds.Tables(0).Rows(Counter)("s_kind").ToString

                g1.Text = Val(g1.Text) + Val(allAc(7))
                g2.Text = Val(g2.Text) + Val(allAc(8))

                Dim LvItem As New ListViewItem(allAc)
                ListView1.Items.Add(LvItem)
            Next
        Finally
            Conn.Close()
        End Try
    End Sub

    Private Sub Button9_Click(sender As System.Object, e As System.EventArgs) Handles Button9.Click
        ' The selection boxes are emptied before refilling. fil_sub_gornal then looks up an empty
        ' id_ky and shows only lines with an empty key.
        oto00.Text = ""
        gor_id000.Text = ""
        id_ky0.Text = ""
        fill_all_gornal()
        fil_sub_gornal()
    End Sub
    ''' <summary>
    ''' Reads the lines of the entry whose key is in id_ky0. It is called from selection,
    ''' double-click, search and delete.
    ''' </summary>
    Sub fil_sub_gornal()
        Try
            List2.Items.Clear()
            Conn.Open()
            Dim SQL = String.Empty
            SQL = "SELECT * from sub_gornal where id_ky =@id_ky"
            Dim cmd As New SqlCommand(SQL, Conn)
            cmd.Parameters.AddWithValue("@id_ky", id_ky0.Text)
            Dim da As New SqlDataAdapter(cmd)
            Dim ds As New DataSet()
            da.Fill(ds, "Table")

            Dim Counter As Integer = 0
            For Counter = 0 To ds.Tables(0).Rows.Count - 1

                Dim allAc(7) As String
                allAc(0) = ds.Tables(0).Rows(Counter)("oto").ToString
                allAc(1) = Counter + 1
                allAc(2) = ds.Tables(0).Rows(Counter)("gor_id").ToString
                allAc(3) = ds.Tables(0).Rows(Counter)("ac_maden").ToString
                allAc(4) = ds.Tables(0).Rows(Counter)("ac_dayen").ToString
                allAc(5) = ds.Tables(0).Rows(Counter)("ac_code").ToString
                allAc(6) = ds.Tables(0).Rows(Counter)("ac_name").ToString
                allAc(7) = ds.Tables(0).Rows(Counter)("ac_memo").ToString
                Dim LvItem As New ListViewItem(allAc)
                List2.Items.Add(LvItem)

            Next
            Conn.Close()

        Catch ex As Exception
            ' Any failure shows the generic message and closes Conn. List2 keeps the rows added
            ' before the error.
            msgbox_f0("حدث خطأ غير معروف أثناء تخزين البيانات يرجى التدقيق والمحاوله مره أخرى ")
            Conn.Close()
        End Try
    End Sub
    Private Sub ListView1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListView1.SelectedIndexChanged
        ' The event also fires when the selection is cleared. The Count check then leaves the
        ' hidden boxes with their last values.
        If ListView1.SelectedItems.Count > 0 Then
            oto00.Text = ListView1.SelectedItems(0).Text
            gor_id000.Text = ListView1.SelectedItems(0).SubItems(4).Text
            id_ky0.Text = ListView1.SelectedItems(0).SubItems(11).Text
            gor_kind00.Text = ListView1.SelectedItems(0).SubItems(5).Text
            s_kind0.Text = ListView1.SelectedItems(0).SubItems(12).Text
            fil_sub_gornal()
        End If
    End Sub

    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Button2.Click
        If String.IsNullOrEmpty(oto00.Text) Then
            msgbox_f0("يرجى اختيار قيد عليها ")
            Exit Sub
        End If
        ' Entries of the two kinds named here cannot be opened for editing from this form.
        If gor_kind00.Text = "قيد مرحل من السندات" Or gor_kind00.Text = "قيد ترصيد إفتتاحي" Then
            msgbox_f0("لا يمكن التعديل على قيد مرحل من السندات .. قم بإلغاء القيد / ثم قم بالتعديل على السند / ثم قم بترحيل السند مره أخرى ")
            Exit Sub
        End If
        If (Application.OpenForms().OfType(Of gornal).Any) Then
            msgbox_f0(" مفتوح مسبقا  ... يرجى الإغلاق قبل الاستمرار")
            Exit Sub
        End If
        ' hala, hala2 and oto are set before Show. The global SQLstr_gornal and SQLstr_sub_gornal
        ' are assigned before t_Open_gornal is called.
        gornal.hala.Text = "edit"
        gornal.hala2.Text = "تعديل"
        gornal.oto.Text = oto00.Text

        gornal.MdiParent = g_mainform
        gornal.Show()
        ' QuoteLiteral doubles each single quote, so the key stays inside the literal.
        SQLstr_gornal = "SELECT * FROM gornal WHERE oto='" & QuoteLiteral(oto00.Text) & "'"
        SQLstr_sub_gornal = "SELECT * FROM sub_gornal WHERE id_ky='" & QuoteLiteral(id_ky0.Text) & "'"
        gornal.t_Open_gornal()
        gornal.Button5.Enabled = True
    End Sub
    ''' <summary>
    ''' Example: a'b becomes a''b, and Nothing becomes an empty string.
    ''' </summary>
    Private Function QuoteLiteral(ByVal value As String) As String
        If value Is Nothing Then Return String.Empty
        Return value.Replace("'", "''")
    End Function
    ''' <summary>
    ''' Removes every sub_gornal line that shares the selected id_ky.
    ''' </summary>
    Sub dell_sub_gornal()
        Dim cmd As New SqlClient.SqlCommand
        cmd.Connection = Conn
        cmd.CommandType = CommandType.Text
        cmd.CommandText = "DELETE FROM sub_gornal WHERE id_ky=@id_ky"
        cmd.Parameters.AddWithValue("@id_ky", id_ky0.Text)
        Conn.Open()
        cmd.ExecuteNonQuery()
        Conn.Close()

    End Sub
    ''' <summary>
    ''' Maps the s_kind0 text to a table name and passes it, with 0, an empty string and the key, to
    ''' updat_sanad_gor_re. The texts compared are distinct, so at most one branch runs, and a kind
    ''' not listed changes nothing. The last four kinds all use "gard".
    ''' </summary>
    Sub dell_tar()
        If s_kind0.Text = "سندات الصرف" Then
            Call updat_sanad_gor_re("sarf", 0, "", id_ky0.Text)
        End If
        If s_kind0.Text = "سندات القبض" Then
            Call updat_sanad_gor_re("kabd", 0, "", id_ky0.Text)
        End If
        If s_kind0.Text = "سندات التحويل" Then
            Call updat_sanad_gor_re("trans_to_box", 0, "", id_ky0.Text)
        End If
        If s_kind0.Text = "فواتير المبيعات" Then
            Call updat_sanad_gor_re("f_sale", 0, "", id_ky0.Text)
        End If
        If s_kind0.Text = "مردودات المبيعات" Then
            Call updat_sanad_gor_re("re_sale", 0, "", id_ky0.Text)
        End If

        If s_kind0.Text = "فواتير المشتريات" Then
            Call updat_sanad_gor_re("f_purch", 0, "", id_ky0.Text)
        End If
        If s_kind0.Text = "مردودات المشتريات" Then
            Call updat_sanad_gor_re("f_re_purch", 0, "", id_ky0.Text)
        End If
        If s_kind0.Text = "ترصيد إفتتاحي" Then
            ' This kind goes to updat_sanad_gor_re_ac with sub_acounts instead.
            Call updat_sanad_gor_re_ac("sub_acounts", 0, "", id_ky0.Text)
        End If
        If s_kind0.Text = "ترصيد افتتاحي بضاعة" Then
            Try
                Dim cmd As New SqlClient.SqlCommand
                cmd.Connection = Conn
                cmd.CommandType = CommandType.Text
                ' kinds_frist_r is matched on its oto column against the entry's id_ky. Its lok,
                ' gor_id and gor_id_ky are then reset.
                cmd.CommandText = "UPDATE kinds_frist_r SET lok='False' , gor_id='0',gor_id_ky='' WHERE oto=@oto"
                cmd.Parameters.AddWithValue("@oto", id_ky0.Text)
                ' Closing first lets Open succeed if an earlier step left Conn open; closing an
                ' already closed SqlConnection raises no error. Errors in this block are ignored.
                Conn.Close()
                Conn.Open()
                cmd.ExecuteNonQuery()
                Conn.Close()
            Catch ex As Exception
                Conn.Close()
            End Try
        End If
        If s_kind0.Text = "جرد افتتاحي بضاعة" Then
            Call updat_sanad_gor_re("gard", 0, "", id_ky0.Text)
        End If
        If s_kind0.Text = "جرد افتتاحي السنة المالية" Then
            Call updat_sanad_gor_re("gard", 0, "", id_ky0.Text)
        End If
        If s_kind0.Text = "جرد إغلاق السنة المالية" Then
            Call updat_sanad_gor_re("gard", 0, "", id_ky0.Text)
        End If
        If s_kind0.Text = "تسوية بضاعة" Then
            Call updat_sanad_gor_re("gard", 0, "", id_ky0.Text)
        End If


    End Sub
    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        Dim selectSql As String
        ' A user at the listed level may delete only when u_j04 is True; other levels pass this
        ' check.
        If u_level = "مستخدم" And u_j04 = False Then
            msgbox_f0("عفوا يا سيد : " & My.Settings.user_in & "  ليس لديك صلاحية")
            Exit Sub
        End If
        If String.IsNullOrEmpty(oto00.Text) Then
            msgbox_f0("يرجى اختيار قيد للحذف ")
            Exit Sub
        End If
        msgbox_30("هل أنت متأكد من هذا الإجراء")
        ' msgbox_30 asks the question, and the answer is read from msgbox_3's DialogResult. Any
        ' answer but Yes does nothing.
        If msgbox_3.DialogResult = Windows.Forms.DialogResult.Yes Then
            Try
                Dim sdapter As New SqlDataAdapter(selectSql, Conn)
                Dim cmd As New SqlClient.SqlCommand
                cmd.Connection = Conn
                cmd.CommandType = CommandType.Text
                ' Header rows are deleted by id_ky, so every gornal row with that key goes, not
                ' just the selected oto.
                cmd.CommandText = "DELETE FROM gornal WHERE id_ky=@id_ky"
                cmd.Parameters.AddWithValue("@id_ky", id_ky0.Text)
                Conn.Open()
                ' The affected-row count is converted to Boolean. 0 rows skips the cleanup; any
                ' positive count runs it.
                If cmd.ExecuteNonQuery Then
                    Conn.Close()

                    ' Order: reset the source document, then delete the lines, then refresh
                    ' through Button9, which also clears the selection boxes.
                    Call dell_tar()
                    Call dell_sub_gornal()
                    msgbox_f0("تم حذف القيد الذي اخترته")
                    Button9.PerformClick()
                End If
                ' After a successful delete, this runs with id_ky0 already emptied by Button9.
                fil_sub_gornal()

            Catch ex As Exception
                msgbox_f0("حدث خطأ غير معروف أثناء تخزين البيانات يرجى التدقيق والمحاوله مره أخرى ")
                Conn.Close()
            End Try
        End If
    End Sub

    Private Sub DTP1_ValueChanged(sender As Object, e As EventArgs) Handles DTP1.ValueChanged
        ' A picker change overwrites the box with the picker's display text, which fill_all_gornal
        ' parses later.
        date_from.Text = DTP1.Text
    End Sub

    Private Sub DTP2_ValueChanged(sender As Object, e As EventArgs) Handles DTP2.ValueChanged
        date_to.Text = DTP2.Text
        date_to.Text = DTP2.Text
    End Sub

    Private Sub reng_SelectedIndexChanged(sender As Object, e As EventArgs) Handles reng.SelectedIndexChanged
        Select Case reng.Text
            Case "من تاريخ"
                ' This case writes no bounds and leaves the boxes for manual entry.
                reng.Focus()
            Case "اليوم"

                date_from.Text = Date.Today
                date_to.Text = Date.Today
            Case "الأمس"
                date_from.Text = DateAdd(DateInterval.Day, -1, Date.Today)
                date_to.Text = DateAdd(DateInterval.Day, -1, Date.Today)
            Case "الأسبوع الحالي"
                ' Example: on a Wednesday d is 3. FDOW is the Sunday before and LDOW is Saturday
                ' 23:59:59. Both are then moved back one day, so the range runs Saturday to
                ' Friday, written day first.
                Dim d As Integer = Date.Today.DayOfWeek ' Between 0 to 6
                Dim FDOW As Date = Date.Today.AddDays(-1 * d) ' First day of week
                Dim LDOW As Date = Date.Today.AddDays(7 - d).AddSeconds(-1) ' Last Day Of week
                date_from.Text = Format(DateAdd(DateInterval.Day, -1, FDOW), "dd/MM/yyyy")
                date_to.Text = Format(DateAdd(DateInterval.Day, -1, LDOW), "dd/MM/yyyy")
            Case "الشهر الحالي"
                ' Builds "01/MM/yyyy" and parses it with CDate in the current culture, which
                ' assumes a day-first culture. For February of a leap year, DaysInMonth gives 29,
                ' so the end is 29/02.
                date_from.Text = CDate("01" & "/" & Month(Date.Today).ToString.PadLeft(2, "0") & "/" & Year(Date.Today))
                date_to.Text = CDate(DateTime.DaysInMonth(DateTime.Now.Year, DateTime.Now.Month) & "/" & Month(Date.Today).ToString.PadLeft(2, "0") & "/" & Year(Date.Today))
            Case "العام الحالي"
                date_from.Text = CDate("01" & "/" & "01" & "/" & Year(Date.Today))
                date_to.Text = CDate("31" & "/" & "12" & "/" & Year(Date.Today))
            Case "العام السابق"
                date_from.Text = CDate("01" & "/" & "01" & "/" & Year(Date.Today) - 1)
                date_to.Text = CDate("31" & "/" & "12" & "/" & Year(Date.Today) - 1)
            Case "من البداية"
                ' MinimumDateTime is the earliest date a DateTimePicker accepts, used here as an
                ' open start.
                date_from.Text = DateTimePicker.MinimumDateTime
                date_to.Text = CDate("31" & "/" & "12" & "/" & Year(Date.Today))

        End Select
        ' When years are kept separate, a bound outside curnt_year raises a warning and is then
        ' replaced by 1 January or 31 December of curnt_year.
        If u_fasl = "True" Then
            If Year(date_from.Text) <> curnt_year Or Year(date_to.Text) <> curnt_year Then
                msgbox_f0(" يجب اختيار تاريخ داخل السنة الحالية")
            End If
            If Year(date_from.Text) <> curnt_year Then date_from.Text = CDate("01" & "/" & "01" & "/" & curnt_year)
            If Year(date_to.Text) <> curnt_year Then date_to.Text = CDate("31" & "/" & "12" & "/" & curnt_year)
        End If
    End Sub

    Private Sub date_from_Leave(sender As Object, e As EventArgs) Handles date_from.Leave
        ' Empty text passes this check; fill_all_gornal refuses it when searching.
        If date_from.Text <> "" And Not IsDate(date_from.Text) Then
            MsgBox("تاريخ غير صالح")
            date_from.Focus()
        End If
    End Sub

    Private Sub date_to_Leave(sender As Object, e As EventArgs) Handles date_to.Leave
        If date_to.Text <> "" And Not IsDate(date_to.Text) Then
            MsgBox("تاريخ غير صالح")
            date_to.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Clearing a filter box makes it match any non-null value again. Button5 and Button7 do the
    ''' same for their boxes.
    ''' </summary>
    Private Sub Button4_Click(sender As System.Object, e As System.EventArgs) Handles Button4.Click
        gor_kind0.Text = ""
    End Sub

    Private Sub Button5_Click(sender As System.Object, e As System.EventArgs) Handles Button5.Click
        user0.Text = ""
    End Sub

    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        Call print_k()
    End Sub
    ''' <summary>
    ''' Uses the da and ds left by the last fill_all_gornal, so the report shows what the last
    ''' search listed. Before any search, both are Nothing and the error is shown in the Catch.
    ''' </summary>
    Sub print_k()
        Try
            Dim new_rep As New f_rep01
            ' The header texts are shown only when the branch's Branch_ShowHeadInInvoice is True.
            ' Inside that branch, the logo loads only if the file exists, and load errors are
            ' ignored.
            If DLookup("Branch_ShowHeadInInvoice", "Branches", "Branch_Id= '" & QuoteLiteral(CStr(My.Settings.stor_id)) & "'") = True Then
                Try
                    If IO.File.Exists(logopath) Then
                        new_rep.Pic.Image = LogoImage()
                    End If
                Catch ex As Exception : End Try
                new_rep.Branch_Head1_Ar.Text = copmpany_a_t
                new_rep.Branch_Head2_Ar.Text = eta_t
            End If
            new_rep.user_name.Text = My.Settings.user_in
            new_rep.DataAdapter = da
            new_rep.DataMember = "Table"
            new_rep.DataSource = ds

            ' The quoted slashes in the format print a literal "/", whatever the culture's date
            ' separator is.
            Dim rw01 As New DevExpress.XtraReports.UI.XRBinding("Text", ds, "Table.gor_date", "{0:dd'/'MM'/'yyyy}")
            new_rep.gor_date.DataBindings.Add(rw01)

            Dim rw02 As New DevExpress.XtraReports.UI.XRBinding("Text", ds, "Table.gor_id")
            new_rep.gor_id.DataBindings.Add(rw02)

            Dim rw03 As New DevExpress.XtraReports.UI.XRBinding("Text", ds, "Table.gor_kind")
            new_rep.gor_kind.DataBindings.Add(rw03)

            Dim rw04 As New DevExpress.XtraReports.UI.XRBinding("Text", ds, "Table.aprove")
            new_rep.aprove.DataBindings.Add(rw04)

            Dim rw05 As New DevExpress.XtraReports.UI.XRBinding("Text", ds, "Table.total_ac_maden")
            new_rep.total_ac_maden.DataBindings.Add(rw05)
            Dim rw06 As New DevExpress.XtraReports.UI.XRBinding("Text", ds, "Table.total_ac_dayen")
            new_rep.total_ac_dayen.DataBindings.Add(rw06)
            Dim rw07 As New DevExpress.XtraReports.UI.XRBinding("Text", ds, "Table.gor_memo")
            new_rep.gor_memo.DataBindings.Add(rw07)
            Dim rw08 As New DevExpress.XtraReports.UI.XRBinding("Text", ds, "Table.user_add")
            new_rep.user_add.DataBindings.Add(rw08)

            ' The two total columns are bound a second time, here to the _s controls.
            Dim rw21 As New DevExpress.XtraReports.UI.XRBinding("Text", ds, "Table.total_ac_maden")
            new_rep.total_ac_maden_s.DataBindings.Add(rw21)
            Dim rw22 As New DevExpress.XtraReports.UI.XRBinding("Text", ds, "Table.total_ac_dayen")
            new_rep.total_ac_dayen_s.DataBindings.Add(rw22)

            new_rep.ShowPreview()


        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub

    Private Sub ListView1_DoubleClick(sender As Object, e As EventArgs) Handles ListView1.DoubleClick
        If ListView1.SelectedItems.Count > 0 Then
            ' Repeats the selection copy for oto, gor_id and id_ky. It then opens gornal in view
            ' mode unless it is already open.
            oto00.Text = ListView1.SelectedItems(0).Text
            gor_id000.Text = ListView1.SelectedItems(0).SubItems(4).Text
            id_ky0.Text = ListView1.SelectedItems(0).SubItems(11).Text
            fil_sub_gornal()
        End If
        If String.IsNullOrEmpty(oto00.Text) Then
            Exit Sub
        End If
        If (Application.OpenForms().OfType(Of gornal).Any) Then
            msgbox_f0(" مفتوح مسبقا  ... يرجى الإغلاق قبل الاستمرار")
        Else
            gornal.hala.Text = "view"
            gornal.hala2.Text = "عرض"
            gornal.oto.Text = oto00.Text

            gornal.MdiParent = g_mainform
            gornal.Show()
            SQLstr_gornal = "SELECT * FROM gornal WHERE oto='" & QuoteLiteral(oto00.Text) & "'"
            SQLstr_sub_gornal = "SELECT * FROM sub_gornal WHERE id_ky='" & QuoteLiteral(id_ky0.Text) & "'"
            gornal.t_Open_gornal()
            gornal.Button5.Enabled = True
            ' In view mode Button4, Button6, Button1 and the dg grid are disabled, while Button5
            ' stays enabled.
            gornal.Button4.Enabled = False
            gornal.Button6.Enabled = False
            gornal.Button1.Enabled = False
            gornal.dg.Enabled = False
        End If
    End Sub

    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles Button7.Click
        aprove0.Text = ""
    End Sub
End Class
