' Searches three header tables by a date range and several text filters. It fills ListView1 with
' one row per document and keeps running money totals in the g labels, then loads the lines of one
' document, chosen by the id_ky0 text, into List2. Button9 picks which header search runs from
' g_kind0 and then shows the row count in coo. The header searches share the form-level Conn, cmd,
' da and ds, while the three line loaders declare their own cmd, da and ds and share only Conn.
' Each routine opens Conn itself and closes it on both the success path and the error path, so
' Conn must be closed when any of them starts, or Open throws.
Imports System.Data.SqlClient
Partial Public Class all_f_sale
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Loads the f_sale headers that match every filter box into ListView1 and totals the money
    ''' columns shown. The filters are joined with AND. A text box left empty still matches any
    ''' non-null value in its column, because its pattern becomes '%%'.
    ''' </summary>
    Sub fill_all_sale()


        Try

            ' The list is cleared before the query runs, so a failed search leaves it empty or
            ' partial rather than showing the previous result.
            ListView1.Items.Clear()

            ' The connection opens before the dates are parsed, so CDate text it cannot read in
            ' the current culture throws inside the Try, and the Catch closes the connection
            ' again.
            Conn.Open()

            Dim qstring As String = String.Empty

            Dim dfrom As DateTime = CDate(date_from.Text)

            ' The bounds go to the server as date values, so the session date format does not
            ' change how they are read. Both bounds are inclusive.
            Dim dto As DateTime = CDate(date_to.Text)


            ' Each user value travels as a parameter. Only the fixed clauses chosen below change
            ' the SQL text itself.
            qstring = "SELECT * from f_sale "

            qstring += "where fs_date >=@xfrom and  fs_date <=@xto"

            ' LIKE with the parameter wrapped in % matches the text anywhere in the column. Rows
            ' where the column is NULL never match, even when the box is empty, and any % or _ the
            ' user types acts as a wildcard.
            qstring += " and stor_name like '%' + @stor_name + '%'"
            qstring += " and ac_code like '%' + @ac_code + '%'"

            qstring += " and box_name like '%' + @box_name + '%'"
            qstring += " and mandop like '%' + @mandop + '%'"
            qstring += " and fs_ref like '%' + @fs_ref + '%'"

            qstring += " and user_add like '%' + @user_add + '%'"


            qstring += " and fs_code like '%' + @fs_code + '%'"

            ' The year clause is added only when the flag string is exactly "True". The @yr
            ' parameter is added under the same test further down, so the clause never refers to a
            ' parameter that was not supplied.
            If GlobalVariables.u_fasl = "True" Then

                qstring += " and yr =@yr"

            End If

            ' The kind box narrows the rows by the balance in fs_baki. One choice keeps only rows
            ' with a balance above zero, the other keeps only rows with a zero balance, and any
            ' other value adds no condition.
            If f_kind0.EditValue = "آجل" Then
                qstring += " and fs_baki > 0 "

            ElseIf f_kind0.EditValue = "نقدي" Then

                qstring += " and fs_baki = 0 "

            End If


            ' The descending fs_code order puts the highest code first, and the serial numbers in
            ' arr(1) count down to match.
            qstring += " and fs_memo like '%' + @fs_memo + '%' ORDER BY fs_code DESC "

            cmd = New SqlCommand(qstring, Conn)

            ' .Date drops any time part, so @xto is midnight of the end day. A row whose fs_date
            ' holds a later time on that day is not matched.
            cmd.Parameters.AddWithValue("@xfrom", dfrom.Date)
            cmd.Parameters.AddWithValue("@xto", dto.Date)
            cmd.Parameters.AddWithValue("@stor_name", stor_name0.Text)
            cmd.Parameters.AddWithValue("@ac_code", ac_code0.Text)
            cmd.Parameters.AddWithValue("@box_name", box_name0.Text)
            cmd.Parameters.AddWithValue("@mandop", mandop0.Text)
            cmd.Parameters.AddWithValue("@fs_ref", fs_ref0.Text)
            cmd.Parameters.AddWithValue("@user_add", user0.Text)
            cmd.Parameters.AddWithValue("@fs_code", fs_code_0.Text)
            If GlobalVariables.u_fasl = "True" Then
                ' curnt_year is sent as a string, so yr is compared with its text form.
                cmd.Parameters.AddWithValue("@yr", CStr(GlobalVariables.curnt_year))
            End If
            cmd.Parameters.AddWithValue("@fs_memo", fs_memo0.Text)

            da = New SqlDataAdapter(cmd)

            ' Clear empties the rows of every table in the shared ds but keeps the tables
            ' themselves. Fill then reuses Table1, and Tables(0) below refers to it as long as no
            ' other table was added to ds first.
            ds.Clear()     ''' to clear 

            da.Fill(ds, "Table1")

            Dim i As Integer = 0

            Dim j As Integer = 0


            ' The totals restart at zero on each search so they describe only the rows about to be
            ' listed. With no matching rows they stay at 0.
            g1.Text = 0
            g2.Text = 0
            g2_1.Text = 0
            g3.Text = 0
            g4.Text = 0
            g5.Text = 0
            g6.Text = 0
            g_tax.Text = 0

            For i = 0 To ds.Tables(0).Rows.Count - 1

                ' arr(22) gives 23 slots, indexes 0 to 22. Slots 0 to 21 are filled and slot 22
                ' stays Nothing. Slot 0 becomes the item text and the rest become its subitems, so
                ' the column order of ListView1 must follow these indexes.
                Dim arr(22) As String


                arr(0) = ds.Tables(0).Rows(i)("oto").ToString

                arr(4) = ds.Tables(0).Rows(i)("fs_code").ToString


                ' The serial counts down. With 5 rows, the first row listed gets 5 and the last
                ' gets 1.
                arr(1) = ds.Tables(0).Rows.Count - i

                ' The date passes through CDate and back to a string, so the cell uses the local
                ' date format. A null fs_date gives an empty string that CDate cannot read, which
                ' sends the whole fill into the Catch.
                arr(2) = CDate(ds.Tables(0).Rows(i)("fs_date").ToString)


                arr(3) = ds.Tables(0).Rows(i)("fs_time").ToString

                arr(4) = ds.Tables(0).Rows(i)("fs_code").ToString

                arr(5) = ds.Tables(0).Rows(i)("fs_ref").ToString

                arr(6) = ds.Tables(0).Rows(i)("ac_name").ToString

                arr(7) = ds.Tables(0).Rows(i)("fs_pmethod").ToString

                arr(8) = ds.Tables(0).Rows(i)("fs_total").ToString

                arr(9) = ds.Tables(0).Rows(i)("fs_khasm_c").ToString

                arr(10) = ds.Tables(0).Rows(i)("fs_safi").ToString
                arr(11) = ds.Tables(0).Rows(i)("f_tax").ToString

                arr(12) = ds.Tables(0).Rows(i)("fs_safi_a").ToString

                arr(13) = ds.Tables(0).Rows(i)("fs_madfo").ToString

                arr(14) = ds.Tables(0).Rows(i)("fs_baki").ToString

                arr(15) = ds.Tables(0).Rows(i)("stor_name").ToString
                arr(16) = ds.Tables(0).Rows(i)("box_name").ToString
                arr(17) = ds.Tables(0).Rows(i)("mandop").ToString
                arr(18) = ds.Tables(0).Rows(i)("fs_tak").ToString
                arr(19) = ds.Tables(0).Rows(i)("fs_reph").ToString
                arr(20) = ds.Tables(0).Rows(i)("id_ky").ToString
                arr(21) = ds.Tables(0).Rows(i)("lok").ToString

                ' Each label holds its running total as text. Val reads the leading number on both
                ' sides, so an empty column from a null value adds 0.
                g1.Text = Val(g1.Text) + Val(arr(8))
                g2.Text = Val(g2.Text) + Val(arr(9))
                ' The net is recomputed from the two running totals on every row, so after the
                ' loop it equals total minus discount. Example: fs_total 100 and 50 with
                ' fs_khasm_c 10 and 5 give g1 150, g2 15 and g2_1 135.
                g2_1.Text = Val(g1.Text) - Val(g2.Text)


                g3.Text = Val(g3.Text) + Val(arr(12))
                g4.Text = Val(g4.Text) + Val(arr(13))
                g5.Text = Val(g5.Text) + Val(arr(14))

                g6.Text = Val(g6.Text) + Val(arr(19))

                g_tax.Text = Val(g_tax.Text) + Val(arr(11))


                ' The ListViewItem takes the whole array, so every filled slot becomes a visible
                ' column in the same position.
                Dim lvi As New ListViewItem(arr)

                ListView1.Items.Add(lvi)

            Next i

            ' Reached only after every row has been added. On an error the Catch closes the
            ' connection instead, and ListView1 and the g labels keep the values gathered before
            ' the failure.
            Conn.Close()

        Catch ex As Exception

            ' msgbox_f0 shows a fixed message, and the exception details are not shown.
            msgbox_f0("حدث خطأ غير معروف أثناء تخزين البيانات يرجى التدقيق والمحاوله مره أخرى ")

            Conn.Close()

        End Try


    End Sub

    ''' <summary>
    ''' Runs the same search as fill_all_sale against re_sale, with the same filters, columns,
    ''' serials and totals. ListView1 shows either result with the same columns, so the arr indexes
    ''' must match between the two routines.
    ''' </summary>
    Sub fill_all_re_sale()


        Try

            ListView1.Items.Clear()

            Conn.Open()

            Dim qstring As String = String.Empty

            Dim dfrom As DateTime = CDate(date_from.Text)

            Dim dto As DateTime = CDate(date_to.Text)


            ' Only the table name differs from the sales search. The WHERE clauses and parameters
            ' below line up one for one with it.
            qstring = "SELECT * from re_sale "

            qstring += "where fs_date >=@xfrom and  fs_date <=@xto"

            qstring += " and stor_name like '%' + @stor_name + '%'"
            qstring += " and ac_code like '%' + @ac_code + '%'"

            qstring += " and box_name like '%' + @box_name + '%'"
            qstring += " and mandop like '%' + @mandop + '%'"
            qstring += " and fs_ref like '%' + @fs_ref + '%'"

            qstring += " and user_add like '%' + @user_add + '%'"


            qstring += " and fs_code like '%' + @fs_code + '%'"

            If GlobalVariables.u_fasl = "True" Then

                qstring += " and yr =@yr"

            End If

            If f_kind0.EditValue = "آجل" Then
                qstring += " and fs_baki > 0 "

            ElseIf f_kind0.EditValue = "نقدي" Then

                qstring += " and fs_baki = 0 "

            End If
            
            ' The kind filter above applies here exactly as in the sales search, using the balance
            ' in fs_baki of re_sale.
            qstring += " and fs_memo like '%' + @fs_memo + '%' ORDER BY fs_code DESC "

            cmd = New SqlCommand(qstring, Conn)

            cmd.Parameters.AddWithValue("@xfrom", dfrom.Date)
            cmd.Parameters.AddWithValue("@xto", dto.Date)
            cmd.Parameters.AddWithValue("@stor_name", stor_name0.Text)
            cmd.Parameters.AddWithValue("@ac_code", ac_code0.Text)
            cmd.Parameters.AddWithValue("@box_name", box_name0.Text)
            cmd.Parameters.AddWithValue("@mandop", mandop0.Text)
            cmd.Parameters.AddWithValue("@fs_ref", fs_ref0.Text)
            cmd.Parameters.AddWithValue("@user_add", user0.Text)
            cmd.Parameters.AddWithValue("@fs_code", fs_code_0.Text)
            If GlobalVariables.u_fasl = "True" Then
                cmd.Parameters.AddWithValue("@yr", CStr(GlobalVariables.curnt_year))
            End If
            cmd.Parameters.AddWithValue("@fs_memo", fs_memo0.Text)

            da = New SqlDataAdapter(cmd)

            ds.Clear()     ''' to clear 

            da.Fill(ds, "Table1")

            Dim i As Integer = 0

            Dim j As Integer = 0


            g1.Text = 0
            g2.Text = 0
            g2_1.Text = 0
            g3.Text = 0
            g4.Text = 0
            g5.Text = 0
            g6.Text = 0
            g_tax.Text = 0

            For i = 0 To ds.Tables(0).Rows.Count - 1

                Dim arr(22) As String


                arr(0) = ds.Tables(0).Rows(i)("oto").ToString

                arr(4) = ds.Tables(0).Rows(i)("fs_code").ToString


                arr(1) = ds.Tables(0).Rows.Count - i

                arr(2) = CDate(ds.Tables(0).Rows(i)("fs_date").ToString)


                arr(3) = ds.Tables(0).Rows(i)("fs_time").ToString

                arr(4) = ds.Tables(0).Rows(i)("fs_code").ToString

                arr(5) = ds.Tables(0).Rows(i)("fs_ref").ToString

                arr(6) = ds.Tables(0).Rows(i)("ac_name").ToString

                arr(7) = ds.Tables(0).Rows(i)("fs_pmethod").ToString

                arr(8) = ds.Tables(0).Rows(i)("fs_total").ToString

                arr(9) = ds.Tables(0).Rows(i)("fs_khasm_c").ToString

                arr(10) = ds.Tables(0).Rows(i)("fs_safi").ToString
                arr(11) = ds.Tables(0).Rows(i)("f_tax").ToString

                arr(12) = ds.Tables(0).Rows(i)("fs_safi_a").ToString

                arr(13) = ds.Tables(0).Rows(i)("fs_madfo").ToString

                arr(14) = ds.Tables(0).Rows(i)("fs_baki").ToString

                arr(15) = ds.Tables(0).Rows(i)("stor_name").ToString
                arr(16) = ds.Tables(0).Rows(i)("box_name").ToString
                arr(17) = ds.Tables(0).Rows(i)("mandop").ToString
                arr(18) = ds.Tables(0).Rows(i)("fs_tak").ToString
                arr(19) = ds.Tables(0).Rows(i)("fs_reph").ToString
                arr(20) = ds.Tables(0).Rows(i)("id_ky").ToString
                arr(21) = ds.Tables(0).Rows(i)("lok").ToString

                g1.Text = Val(g1.Text) + Val(arr(8))
                g2.Text = Val(g2.Text) + Val(arr(9))
                g2_1.Text = Val(g1.Text) - Val(g2.Text)

                g3.Text = Val(g3.Text) + Val(arr(12))
                g4.Text = Val(g4.Text) + Val(arr(13))
                g5.Text = Val(g5.Text) + Val(arr(14))

                g6.Text = Val(g6.Text) + Val(arr(19))

                g_tax.Text = Val(g_tax.Text) + Val(arr(11))

                Dim lvi As New ListViewItem(arr)

                ListView1.Items.Add(lvi)

            Next i

            Conn.Close()

        Catch ex As Exception

            msgbox_f0("حدث خطأ غير معروف أثناء تخزين البيانات يرجى التدقيق والمحاوله مره أخرى ")

            Conn.Close()

        End Try


    End Sub


    ''' <summary>
    ''' Searches the ard table with the same date and text filters but no balance condition, so the
    ''' kind box has no effect here. Its rows are read without a lok column.
    ''' </summary>
    Sub fill_all_ard()


        Try

            ListView1.Items.Clear()

            Conn.Open()

            Dim qstring As String = String.Empty

            Dim dfrom As DateTime = CDate(date_from.Text)

            Dim dto As DateTime = CDate(date_to.Text)


            ' Same parameter set as the other two searches. The yr clause still depends on the
            ' same flag check both when it is added and when its parameter is added.
            qstring = "SELECT * from ard "

            qstring += "where fs_date >=@xfrom and  fs_date <=@xto"

            qstring += " and stor_name like '%' + @stor_name + '%'"
            qstring += " and ac_code like '%' + @ac_code + '%'"

            qstring += " and box_name like '%' + @box_name + '%'"
            qstring += " and mandop like '%' + @mandop + '%'"
            qstring += " and fs_ref like '%' + @fs_ref + '%'"

            qstring += " and user_add like '%' + @user_add + '%'"


            qstring += " and fs_code like '%' + @fs_code + '%'"

            If GlobalVariables.u_fasl = "True" Then

                qstring += " and yr =@yr"

            End If


            qstring += " and fs_memo like '%' + @fs_memo + '%' ORDER BY fs_code DESC "

            cmd = New SqlCommand(qstring, Conn)

            cmd.Parameters.AddWithValue("@xfrom", dfrom.Date)
            cmd.Parameters.AddWithValue("@xto", dto.Date)
            cmd.Parameters.AddWithValue("@stor_name", stor_name0.Text)
            cmd.Parameters.AddWithValue("@ac_code", ac_code0.Text)
            cmd.Parameters.AddWithValue("@box_name", box_name0.Text)
            cmd.Parameters.AddWithValue("@mandop", mandop0.Text)
            cmd.Parameters.AddWithValue("@fs_ref", fs_ref0.Text)
            cmd.Parameters.AddWithValue("@user_add", user0.Text)
            cmd.Parameters.AddWithValue("@fs_code", fs_code_0.Text)
            If GlobalVariables.u_fasl = "True" Then
                cmd.Parameters.AddWithValue("@yr", CStr(GlobalVariables.curnt_year))
            End If
            cmd.Parameters.AddWithValue("@fs_memo", fs_memo0.Text)

            da = New SqlDataAdapter(cmd)

            ds.Clear()     ''' to clear 

            da.Fill(ds, "Table1")

            Dim i As Integer = 0

            Dim j As Integer = 0


            g1.Text = 0
            g2.Text = 0
            g2_1.Text = 0
            g3.Text = 0
            g4.Text = 0
            g5.Text = 0
            g6.Text = 0
            g_tax.Text = 0

            For i = 0 To ds.Tables(0).Rows.Count - 1

                ' arr(21) gives 22 slots. Slots 0 to 20 are filled, so the column where the other
                ' two searches show lok gets no value here.
                Dim arr(21) As String


                arr(0) = ds.Tables(0).Rows(i)("oto").ToString

                arr(4) = ds.Tables(0).Rows(i)("fs_code").ToString


                arr(1) = ds.Tables(0).Rows.Count - i

                arr(2) = CDate(ds.Tables(0).Rows(i)("fs_date").ToString)


                arr(3) = ds.Tables(0).Rows(i)("fs_time").ToString

                arr(4) = ds.Tables(0).Rows(i)("fs_code").ToString

                arr(5) = ds.Tables(0).Rows(i)("fs_ref").ToString

                arr(6) = ds.Tables(0).Rows(i)("ac_name").ToString

                arr(7) = ds.Tables(0).Rows(i)("fs_pmethod").ToString

                arr(8) = ds.Tables(0).Rows(i)("fs_total").ToString

                arr(9) = ds.Tables(0).Rows(i)("fs_khasm_c").ToString

                arr(10) = ds.Tables(0).Rows(i)("fs_safi").ToString
                arr(11) = ds.Tables(0).Rows(i)("f_tax").ToString

                arr(12) = ds.Tables(0).Rows(i)("fs_safi_a").ToString

                arr(13) = ds.Tables(0).Rows(i)("fs_madfo").ToString

                arr(14) = ds.Tables(0).Rows(i)("fs_baki").ToString

                arr(15) = ds.Tables(0).Rows(i)("stor_name").ToString
                arr(16) = ds.Tables(0).Rows(i)("box_name").ToString
                arr(17) = ds.Tables(0).Rows(i)("mandop").ToString
                arr(18) = ds.Tables(0).Rows(i)("fs_tak").ToString
                arr(19) = ds.Tables(0).Rows(i)("fs_reph").ToString
                arr(20) = ds.Tables(0).Rows(i)("id_ky").ToString

                g1.Text = Val(g1.Text) + Val(arr(8))
                g2.Text = Val(g2.Text) + Val(arr(9))
                g2_1.Text = Val(g1.Text) - Val(g2.Text)

                g3.Text = Val(g3.Text) + Val(arr(12))
                g4.Text = Val(g4.Text) + Val(arr(13))
                g5.Text = Val(g5.Text) + Val(arr(14))

                g6.Text = Val(g6.Text) + Val(arr(19))

                ' The totals follow the same arr indexes as the other searches, so g6 sums fs_reph
                ' and g_tax sums f_tax here too.
                g_tax.Text = Val(g_tax.Text) + Val(arr(11))
                Dim lvi As New ListViewItem(arr)

                ListView1.Items.Add(lvi)

            Next i

            Conn.Close()

        Catch ex As Exception

            msgbox_f0("حدث خطأ غير معروف أثناء تخزين البيانات يرجى التدقيق والمحاوله مره أخرى ")

            Conn.Close()

        End Try


    End Sub
    ''' <summary>
    ''' Runs the header search that matches the g_kind0 choice. oto00 and fs_code0 are blanked
    ''' first, while the filter itself reads fs_code_0, a different control.
    ''' </summary>
    Private Sub Button9_Click(sender As Object, e As EventArgs) Handles Button9.Click


        Select Case g_kind0.EditValue

            Case "فواتير البيع"

                oto00.Text = ""
                fs_code0.Text = ""
                fill_all_sale()


            Case "مرتجع البيع"

                oto00.Text = ""
                fs_code0.Text = ""
                fill_all_re_sale()

            Case "عروض أسعار"

                oto00.Text = ""
                fs_code0.Text = ""
                fill_all_ard()


        End Select

        ' The count is set whatever the choice was. When g_kind0 matches no case, the list is left
        ' as it was and the count describes that earlier list.
        coo.Text = ListView1.Items.Count

    End Sub


    ''' <summary>
    ''' Loads the lines of one return document, chosen by the id_ky0 text, into List2. The local
    ''' cmd, da and ds hide the form fields of the same names, so the header data set and the shared
    ''' command are left untouched.
    ''' </summary>
    Sub fil_sub_re_sale()

        Try

            List2.Items.Clear()

            Conn.Open()

            Dim qstring As String = String.Empty

            ' This is an exact match on id_ky. With no matching key, List2 just stays empty. The
            ' query has no ORDER BY, so the line order is whatever the server returns.
            qstring = "SELECT * from sub_re_sale where id_ky =@id_ky"

            Dim cmd As SqlCommand

            Dim da As SqlDataAdapter
            Dim ds As DataSet

            cmd = New SqlCommand(qstring, Conn)

            cmd.Parameters.AddWithValue("@id_ky", id_ky0.Text)

            da = New SqlDataAdapter(cmd)

            ' A new DataSet on each call replaces clearing, so no rows from an earlier load
            ' remain.
            ds = New DataSet       ''' to clear 

            da.Fill(ds, "Table1")

            Dim i As Integer = 0

            Dim j As Integer = 0


            For i = 0 To ds.Tables(0).Rows.Count - 1

                ' arr(16) gives 17 slots. Slots 0 to 15 are filled, and slot 0 becomes the item
                ' text.
                Dim arr(16) As String


                arr(0) = ds.Tables(0).Rows(i)("oto").ToString

                ' The serial counts up from 1 in the order the rows arrive, unlike the descending
                ' serial in the header lists.
                arr(1) = i + 1


                arr(2) = ds.Tables(0).Rows(i)("fs_code").ToString

                arr(3) = ds.Tables(0).Rows(i)("sf_k_code").ToString

                arr(4) = ds.Tables(0).Rows(i)("sf_k_name").ToString
                arr(5) = ds.Tables(0).Rows(i)("sf_k_unit_name").ToString

                arr(6) = ds.Tables(0).Rows(i)("sf_raseed").ToString

                arr(7) = ds.Tables(0).Rows(i)("sf_count").ToString

                arr(8) = ds.Tables(0).Rows(i)("sf_sale").ToString

                arr(9) = ds.Tables(0).Rows(i)("sf_b_total").ToString

                arr(10) = ds.Tables(0).Rows(i)("sf_khasm_p").ToString

                arr(11) = ds.Tables(0).Rows(i)("sf_khasm_c").ToString
                arr(12) = ds.Tables(0).Rows(i)("sf_tax").ToString

                arr(13) = ds.Tables(0).Rows(i)("sf_total").ToString

                arr(14) = ds.Tables(0).Rows(i)("sf_cost").ToString

                arr(15) = ds.Tables(0).Rows(i)("sf_reph").ToString


                Dim lvi As New ListViewItem(arr)

                List2.Items.Add(lvi)

            Next i

            Conn.Close()

        Catch ex As Exception

            ' Errors show the generic message. List2 stays empty or holds the lines read
            ' before the failure.
            msgbox_f0("حدث خطأ غير معروف أثناء تخزين البيانات يرجى التدقيق والمحاوله مره أخرى ")

            Conn.Close()

        End Try

    End Sub

    ''' <summary>
    ''' Works like fil_sub_re_sale but reads the sales lines in sf_sale. Both fill List2 with the
    ''' same 16 columns, so their indexes must match.
    ''' </summary>
    Sub fil_sf_sale()

        Try

            List2.Items.Clear()

            Conn.Open()

            Dim qstring As String = String.Empty

            qstring = "SELECT * from sf_sale where id_ky =@id_ky"

            Dim cmd As SqlCommand

            Dim da As SqlDataAdapter
            Dim ds As DataSet

            cmd = New SqlCommand(qstring, Conn)

            ' The key comes from id_ky0 as it stands at the call. The header lists show id_ky in
            ' slot 20, but this routine does not read ListView1.
            cmd.Parameters.AddWithValue("@id_ky", id_ky0.Text)

            da = New SqlDataAdapter(cmd)

            ds = New DataSet       ''' to clear 

            da.Fill(ds, "Table1")

            Dim i As Integer = 0

            Dim j As Integer = 0


            For i = 0 To ds.Tables(0).Rows.Count - 1

                Dim arr(16) As String


                arr(0) = ds.Tables(0).Rows(i)("oto").ToString

                arr(1) = i + 1


                arr(2) = ds.Tables(0).Rows(i)("fs_code").ToString

                arr(3) = ds.Tables(0).Rows(i)("sf_k_code").ToString

                arr(4) = ds.Tables(0).Rows(i)("sf_k_name").ToString
                arr(5) = ds.Tables(0).Rows(i)("sf_k_unit_name").ToString

                arr(6) = ds.Tables(0).Rows(i)("sf_raseed").ToString

                arr(7) = ds.Tables(0).Rows(i)("sf_count").ToString

                arr(8) = ds.Tables(0).Rows(i)("sf_sale").ToString

                arr(9) = ds.Tables(0).Rows(i)("sf_b_total").ToString

                arr(10) = ds.Tables(0).Rows(i)("sf_khasm_p").ToString

                arr(11) = ds.Tables(0).Rows(i)("sf_khasm_c").ToString
                arr(12) = ds.Tables(0).Rows(i)("sf_tax").ToString

                arr(13) = ds.Tables(0).Rows(i)("sf_total").ToString

                arr(14) = ds.Tables(0).Rows(i)("sf_cost").ToString

                arr(15) = ds.Tables(0).Rows(i)("sf_reph").ToString


                Dim lvi As New ListViewItem(arr)

                List2.Items.Add(lvi)

            Next i

            Conn.Close()

        Catch ex As Exception

            ' Errors show the generic message. List2 keeps whatever lines were added before
            ' the failure.
            msgbox_f0("حدث خطأ غير معروف أثناء تخزين البيانات يرجى التدقيق والمحاوله مره أخرى ")

            Conn.Close()

        End Try

    End Sub

    ''' <summary>
    ''' Loads the lines in sub_ard into List2 with the same columns and serials as the two loaders
    ''' above. Only the table name differs.
    ''' </summary>
    Sub fil_sub_ard()

        Try

            List2.Items.Clear()

            Conn.Open()

            Dim qstring As String = String.Empty

            qstring = "SELECT * from sub_ard where id_ky =@id_ky"

            Dim cmd As SqlCommand

            Dim da As SqlDataAdapter
            Dim ds As DataSet

            cmd = New SqlCommand(qstring, Conn)

            ' An id_ky0 text that matches no row leaves List2 empty without raising an error.
            cmd.Parameters.AddWithValue("@id_ky", id_ky0.Text)

            da = New SqlDataAdapter(cmd)

            ds = New DataSet       ''' to clear 

            da.Fill(ds, "Table1")

            Dim i As Integer = 0

            Dim j As Integer = 0


            For i = 0 To ds.Tables(0).Rows.Count - 1

                Dim arr(16) As String


                arr(0) = ds.Tables(0).Rows(i)("oto").ToString

                arr(1) = i + 1


                arr(2) = ds.Tables(0).Rows(i)("fs_code").ToString

                arr(3) = ds.Tables(0).Rows(i)("sf_k_code").ToString

                arr(4) = ds.Tables(0).Rows(i)("sf_k_name").ToString
                arr(5) = ds.Tables(0).Rows(i)("sf_k_unit_name").ToString

                arr(6) = ds.Tables(0).Rows(i)("sf_raseed").ToString

                arr(7) = ds.Tables(0).Rows(i)("sf_count").ToString

                arr(8) = ds.Tables(0).Rows(i)("sf_sale").ToString

                arr(9) = ds.Tables(0).Rows(i)("sf_b_total").ToString

                arr(10) = ds.Tables(0).Rows(i)("sf_khasm_p").ToString

                arr(11) = ds.Tables(0).Rows(i)("sf_khasm_c").ToString
                arr(12) = ds.Tables(0).Rows(i)("sf_tax").ToString

                arr(13) = ds.Tables(0).Rows(i)("sf_total").ToString

                arr(14) = ds.Tables(0).Rows(i)("sf_cost").ToString

                arr(15) = ds.Tables(0).Rows(i)("sf_reph").ToString


                Dim lvi As New ListViewItem(arr)

                List2.Items.Add(lvi)

            Next i

            Conn.Close()

        Catch ex As Exception

            ' Errors show the generic message. List2 keeps whatever lines were added before
            ' the failure.
            msgbox_f0("حدث خطأ غير معروف أثناء تخزين البيانات يرجى التدقيق والمحاوله مره أخرى ")

            Conn.Close()

        End Try

    End Sub

End Class
