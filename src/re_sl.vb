' Lists sales invoices from f_sale filtered by a date range and optional contains-filters, shows
' the line items from sf_sale of the selected invoice, and hands a chosen line back to re_sale.
' Button9 runs fill_all_sale into ListView1. Selecting a row copies its keys into hidden text
' boxes, and fil_sf_sale reads id_ky0 from them to fill List2. Double-clicking an invoice opens it
' in res, and double-clicking a line writes its values into re_sale and closes this form. The
' shared Conn is opened and closed inside each query method.
Imports Microsoft.VisualBasic
Imports System
Imports System.Data
Imports System.Data.OleDb
Imports welnerex.mod_main
Imports System.Windows.Forms
Imports System.Data.SqlClient
Public Class re_sl
#Region "Declarations"
    Dim cmd As SqlCommand
    Dim da As SqlDataAdapter
    Dim ds As DataSet
    Dim CON As New ClassConvertNO
#End Region

    Private Sub re_sl_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Only the "مستخدم" level is checked; such a user gets in if any one of u_s01, u_s05 or
        ' u_s17 is True, and every other level always gets in.
        If u_level = "مستخدم" And u_s01 = False And u_s05 = False And u_s17 = False Then
            msgbox_f0("عفوا يا سيد : " & My.Settings.user_in & "  ليس لديك صلاحية")
            Me.Close()
            Exit Sub
        End If
        
        ' The combos are filled and then blanked below, so every filter starts empty; an empty
        ' filter becomes LIKE '%%', which matches every non-NULL value but drops rows whose column
        ' is NULL.
        Call ComboBoxData(stor_name0, "stors", "stor_name", "stor_name like'%%'", "stor_name")
        Call ComboBoxData_non(box_name0, "acounts", "ac_name", "ac_kind='صندوق'", "ac_name")
        Call ComboBoxData(mandop0, "acounts", "ac_name", "ac_kind like'%مندوب مبيعات%'", "ac_name")
        Call ComboBoxData(user0, "users", "U_username", "U_username like'%%'", "U_username")
        stor_name0.Text = ""
        box_name0.Text = ""
        mandop0.Text = ""
        user0.Text = ""
        ' fill_all_sale reuses and clears this one DataSet on each search rather than creating a
        ' new one.
        ds = New DataSet
        ' Without tax, the tax columns are hidden by zero width: f_tax at index 11 of ListView1
        ' and sf_tax at index 12 of List2.
        If tax_ok0 = True Then
        Else
            ListView1.Columns(11).Width = 0
            List2.Columns(12).Width = 0
        End If
        ' Hides the fs_reph column (index 19) and the sf_reph column (index 15) when reph_view is
        ' False.
        If reph_view = False Then

            ListView1.Columns(19).Width = 0
            List2.Columns(15).Width = 0
        End If
    End Sub

    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click
        Me.Close()
    End Sub
    Public Sub fill_all_sale()
        Try
            ListView1.Items.Clear()
            Conn.Open()
            Dim fs As String = String.Empty
            Dim d11 As Date = date_from.Text
            ' Parsing date_from.Text throws on a non-date. The Catch below then shows its generic
            ' message. The value goes to SQL as a Date.
            Dim d22 As Date = date_to.Text

            ' Every text filter is a contains match, so fs_code filter "12" also returns codes
            ' such as 112 or 1203.
            fs = "SELECT * from f_sale "

            fs = fs & "where fs_date >=@d1 and  fs_date <=@d2"
                fs = fs & " and stor_name like '%' + @stor_name + '%'"
                fs = fs & " and ac_code like '%' + @ac_code + '%'"
                fs = fs & " and box_name like '%' + @box_name + '%'"
                fs = fs & " and mandop like '%' + @mandop + '%'"
                fs = fs & " and fs_ref like '%' + @fs_ref + '%'"
                fs = fs & " and user_add like '%' + @user_add + '%'"
                fs = fs & " and fs_code like '%' + @fs_code + '%'"
                ' The yr clause and the @yr parameter below share the same u_fasl test; if only
                ' one of them changes, SQL Server rejects the query for an undeclared variable.
                If u_fasl = "True" Then
                    fs = fs & " and yr =@yr"
                End If

                ' Newest codes come first because of the descending sort on fs_code, and the row
                ' numbers below rely on that order.
                fs = fs & " and fs_memo like '%' + @fs_memo + '%' ORDER BY fs_code DESC "

                cmd = New SqlCommand(fs, Conn)
                cmd.Parameters.AddWithValue("@d1", d11)
                cmd.Parameters.AddWithValue("@d2", d22)
                cmd.Parameters.AddWithValue("@stor_name", stor_name0.Text)
                cmd.Parameters.AddWithValue("@ac_code", ac_code0.Text)
                cmd.Parameters.AddWithValue("@box_name", box_name0.Text)
                cmd.Parameters.AddWithValue("@mandop", mandop0.Text)
                cmd.Parameters.AddWithValue("@fs_ref", fs_ref0.Text)
                cmd.Parameters.AddWithValue("@user_add", user0.Text)
                cmd.Parameters.AddWithValue("@fs_code", fs_code_0.Text)
                If u_fasl = "True" Then
                    cmd.Parameters.AddWithValue("@yr", CStr(curnt_year))
                End If
                cmd.Parameters.AddWithValue("@fs_memo", fs_memo0.Text)
            da = New SqlDataAdapter(cmd)
                ' Fill adds rows to Table1, and the loop reads Tables(0), which is that same table
                ' because the DataSet holds nothing else.
                ds.Clear()
                da.Fill(ds, "Table1")


                Dim i As Integer = 0
                For i = 0 To ds.Tables(0).Rows.Count - 1
                    ' The column positions are fixed: the selection handler reads fs_code at 4,
                    ' ac_name at 6, id_ky at 20 and lok at 21, and the row's Text is oto.
                    Dim arr(22) As String

                    arr(0) = ds.Tables(0).Rows(i).Item("oto").ToString
                    arr(4) = ds.Tables(0).Rows(i).Item("fs_code").ToString
                    ' Counts down, so with 5 rows the top row shows 5 and the last shows 1.
                    arr(1) = ds.Tables(0).Rows.Count - i
                    ' A NULL fs_date becomes "", CDate throws, and the Catch stops the load with
                    ' the rows added so far still listed; a midnight time is dropped when the Date
                    ' turns back into a string.
                    arr(2) = CDate(ds.Tables(0).Rows(i).Item("fs_date").ToString)
                    arr(3) = ds.Tables(0).Rows(i).Item("fs_time").ToString
                    arr(4) = ds.Tables(0).Rows(i).Item("fs_code").ToString
                    arr(5) = ds.Tables(0).Rows(i).Item("fs_ref").ToString
                    arr(6) = ds.Tables(0).Rows(i).Item("ac_name").ToString
                    arr(7) = ds.Tables(0).Rows(i).Item("fs_pmethod").ToString
                    arr(8) = ds.Tables(0).Rows(i).Item("fs_total").ToString
                    arr(9) = ds.Tables(0).Rows(i).Item("fs_khasm_c").ToString
                    arr(10) = ds.Tables(0).Rows(i).Item("fs_safi").ToString
                    arr(11) = ds.Tables(0).Rows(i).Item("f_tax").ToString
                    arr(12) = ds.Tables(0).Rows(i).Item("fs_safi_a").ToString
                    arr(13) = ds.Tables(0).Rows(i).Item("fs_madfo").ToString
                    arr(14) = ds.Tables(0).Rows(i).Item("fs_baki").ToString
                    arr(15) = ds.Tables(0).Rows(i).Item("stor_name").ToString
                    arr(16) = ds.Tables(0).Rows(i).Item("box_name").ToString
                    arr(17) = ds.Tables(0).Rows(i).Item("mandop").ToString
                    arr(18) = ds.Tables(0).Rows(i).Item("fs_tak").ToString
                    arr(19) = ds.Tables(0).Rows(i).Item("fs_reph").ToString
                    arr(20) = ds.Tables(0).Rows(i).Item("id_ky").ToString
                    arr(21) = ds.Tables(0).Rows(i).Item("lok").ToString
                    Dim itm As New ListViewItem(arr)
                    ListView1.Items.Add(itm)
                Next
            Conn.Close()
        Catch ex As Exception

            msgbox_f0("حدث خطأ غير معروف أثناء تخزين البيانات يرجى التدقيق والمحاوله مره أخرى ")
            Conn.Close()
        End Try
    End Sub
    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click

        ' Clears the previous selection's keys before the list is rebuilt.
        oto00.Text = ""
        fs_code0.Text = ""
        Call fill_all_sale()
        coo.Text = ListView1.Items.Count
    End Sub
   
    Public Sub fil_sf_sale()
        Try


            List2.Items.Clear()
            Conn.Open()
            ' These locals shadow the class fields, so loading line items leaves the invoice
            ' query's cmd and da as they were.
            Dim cmd As SqlCommand
            Dim da As SqlDataAdapter
            Dim fs As String = String.Empty

            ' id_ky0 must already hold the invoice key, which ListView1_SelectedIndexChanged
            ' writes before calling this method.
            fs = "SELECT * from sf_sale where id_ky =@id_ky"

            cmd = New SqlCommand(fs, Conn)
            cmd.Parameters.AddWithValue("@id_ky", id_ky0.Text)
            da = New SqlDataAdapter(cmd)
            Dim ds1 As New DataSet
            da.Fill(ds1, "Table1")


            Dim i As Integer = 0
            For i = 0 To ds1.Tables(0).Rows.Count - 1
                Dim arr(16) As String
                
                arr(0) = ds1.Tables(0).Rows(i).Item("oto").ToString
                ' Line numbers count up from 1, unlike the invoice list, and oto in arr(0) is what
                ' List2_DoubleClick reads back as the item Text.
                arr(1) = i + 1
                arr(2) = ds1.Tables(0).Rows(i).Item("fs_code").ToString
                arr(3) = ds1.Tables(0).Rows(i).Item("sf_k_code").ToString
                arr(4) = ds1.Tables(0).Rows(i).Item("sf_k_name").ToString
                arr(5) = ds1.Tables(0).Rows(i).Item("sf_k_unit_name").ToString
                arr(6) = ds1.Tables(0).Rows(i).Item("sf_raseed").ToString
                arr(7) = ds1.Tables(0).Rows(i).Item("sf_count").ToString
                arr(8) = ds1.Tables(0).Rows(i).Item("sf_sale").ToString
                arr(9) = ds1.Tables(0).Rows(i).Item("sf_b_total").ToString
                arr(10) = ds1.Tables(0).Rows(i).Item("sf_khasm_p").ToString
                arr(11) = ds1.Tables(0).Rows(i).Item("sf_khasm_c").ToString
                arr(12) = ds1.Tables(0).Rows(i).Item("sf_tax").ToString
                arr(13) = ds1.Tables(0).Rows(i).Item("sf_total").ToString
                arr(14) = ds1.Tables(0).Rows(i).Item("sf_cost").ToString
                arr(15) = ds1.Tables(0).Rows(i).Item("sf_reph").ToString


                Dim itm As New ListViewItem(arr)
                List2.Items.Add(itm)
            Next
            Conn.Close()
        Catch ex As Exception

            msgbox_f0("حدث خطأ غير معروف أثناء تخزين البيانات يرجى التدقيق والمحاوله مره أخرى ")
            Conn.Close()
        End Try
    End Sub
  
    Private Sub ListView1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListView1.SelectedIndexChanged
        ' Any failing statement is skipped and the next one runs, so a failed lookup still lets
        ' the line items load.
        On Error Resume Next
        If ListView1.SelectedItems.Count > 0 Then

            oto00.Text = ListView1.SelectedItems(0).Text
            fs_code0.Text = ListView1.SelectedItems(0).SubItems(4).Text
            id_ky0.Text = ListView1.SelectedItems(0).SubItems(20).Text
            lok0.Text = ListView1.SelectedItems(0).SubItems(21).Text
            ' Single quotes in the account name are doubled before it goes into the lookup text,
            ' so a name a'b is sent as 'a''b'.
            ac_code_am.Text = DLookup("ac_code", "acounts", "ac_name='" & Replace(ListView1.SelectedItems(0).SubItems(6).Text, "'", "''") & "'")
      
            ' Must run after id_ky0 is set above, since it reads that box.
            Call fil_sf_sale()
        End If
    End Sub

    ''' <summary>Shows the chosen invoice, whole, in res (read only).</summary>
    Private Sub ListView1_DoubleClick(sender As Object, e As EventArgs) Handles ListView1.DoubleClick
        If ListView1.SelectedItems.Count > 0 Then
            ' These shared query strings and the key set on the new form come before
            ' t_Open_f_sale, which is called only after the form is shown.
            SQLstr_f_sale = "SELECT * FROM f_sale WHERE id_ky = @id_ky"
            SQLstr_sf_sale = "SELECT * FROM sf_sale WHERE id_ky = @id_ky"
            Dim f As New res
            f.id_ky.Text = ListView1.SelectedItems(0).SubItems(20).Text
            f.MdiParent = g_mainform
            f.Show()
            f.t_Open_f_sale()
        End If
    End Sub

    Private Sub DTP1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DTP1.ValueChanged
        ' The pickers only copy their text into the boxes that fill_all_sale parses, so a date
        ' typed by hand works too.
        date_from.Text = DTP1.Text

    End Sub

    Private Sub DTP2_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DTP2.ValueChanged
        date_to.Text = DTP2.Text
        date_to.Text = DTP2.Text
    End Sub

    Private Sub reng_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles reng.SelectedIndexChanged

        ' "الأسبوع الحالي" has no case, so the dates stay as they are. "من البداية" starts at the
        ' earliest date a DateTimePicker takes.
        Select Case reng.Text
            ' Selecting "من تاريخ" changes no dates and leaves the range to the pickers or typed
            ' boxes.
            Case "من تاريخ"
                reng.Focus()
            Case "اليوم"
                date_from.Text = Date.Today
                date_to.Text = Date.Today
            Case "الأمس"
                date_from.Text = DateAdd(DateInterval.Day, -1, Date.Today)
                date_to.Text = DateAdd(DateInterval.Day, -1, Date.Today)
            Case "الشهر الحالي"
                ' The string is built day-first with a two-digit month, so month 7 gives "07";
                ' CDate reads it with the current culture.
                date_from.Text = CDate("01/" & Month(Date.Today).ToString().PadLeft(2, "0") & "/" & Year(Date.Today))
                ' DaysInMonth gives the last day, for example 30 for a 30-day month, and that day
                ' goes in front of the same month and year.
                date_to.Text = CDate(Date.DaysInMonth(Date.Now.Year, Date.Now.Month) & "/" & Month(Date.Today).ToString().PadLeft(2, "0") & "/" & Year(Date.Today))
            Case "العام الحالي"
                date_from.Text = CDate("01/01/" & Year(Date.Today))
                date_to.Text = CDate("31/12/" & Year(Date.Today))
            Case "العام السابق"
                ' Subtraction binds tighter than &, so the year is reduced by 1 before it is
                ' joined to the string.
                date_from.Text = CDate("01/01/" & Year(Date.Today) - 1)
                date_to.Text = CDate("31/12/" & Year(Date.Today) - 1)
            Case "من البداية"
                date_from.Text = DateTimePicker.MinimumDateTime
                ' The end date is the last day of the current year, so this range runs from the
                ' earliest picker date to that day.
                date_to.Text = CDate("31/12/" & Year(Date.Today))
        End Select


    End Sub

    Private Sub date_from_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles date_from.Leave
        ' IsDate follows the current culture, and focus returns to the box until its text is a
        ' date.
        If IsDate(date_from.Text) = False Then
            MsgBox("تاريخ غير صالح")
            date_from.Focus()
        Else

        End If
    End Sub

    Private Sub date_to_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles date_to.Leave
        If IsDate(date_to.Text) = False Then
            MsgBox("تاريخ غير صالح")
            date_to.Focus()
        Else
        End If
    End Sub

    ''' <summary>
    ''' Opens the account picker limited to the kind "عميل" and, on OK, copies the chosen code
    ''' (column 2) and name (column 3) into the filter boxes; the form is disposed afterwards.
    ''' </summary>
    Private Sub btn_k_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_k.Click
        Dim D As New acount_in
        With D
            .frms.Text = "re_sl"
            .ac_kind00.Text = "عميل"
            .s2.Text = "عميل"
            .s1.Text = ""
            .s1.Focus()
            Call .fill_all_acounts()
            .s1.Focus()


            If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                ' ac_code0 is the value the search filters on, and ac_name0 is only shown.
                ac_code0.Text = .ListView1.SelectedItems(0).SubItems(2).Text
                ac_name0.Text = .ListView1.SelectedItems(0).SubItems(3).Text
            End If

        End With
        D.Dispose()


    End Sub

    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        ' Clearing a filter box makes it match every non-NULL value on the next search.
        stor_name0.Text = ""
    End Sub

   
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        box_name0.Text = ""
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        user0.Text = ""
    End Sub

    Private Sub Button11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button11.Click
        mandop0.Text = ""
    End Sub

    Private Sub Button12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button12.Click
        ac_code0.Text = ""
        ac_name0.Text = ""
    End Sub

    Private Sub ReportOnStartPrint(ByVal sender As Object, ByVal e As DevExpress.XtraPrinting.PrintDocumentEventArgs)
        ' Each print job gets the number of copies stored in c_print.
        e.PrintDocument.PrinterSettings.Copies = c_print
    End Sub

    Private Sub List2_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles List2.DoubleClick
        If List2.SelectedItems.Count > 0 Then
            sub_oto.Text = List2.SelectedItems(0).Text
            Dim sql_supp As String
            ' The line is found again by its oto, which is taken from the List2 item's Text.
            sql_supp = "SELECT  * FROM sf_sale  where oto= @oto"
            Dim cmd_supp As New SqlCommand(sql_supp, Conn)
            cmd_supp.Parameters.AddWithValue("@oto", sub_oto.Text)
            Conn.Open()
            Dim dr_supp As SqlDataReader = cmd_supp.ExecuteReader()
            dr_supp.Read()

            ' k_code0 belongs to this form, and the other fields go to the re_sale form.
            k_code0.Text = dr_supp.Item("sf_k_code").ToString
            re_sale.k_name0.Text = dr_supp.Item("sf_k_name").ToString
            re_sale.k_unit_name0.Text = dr_supp.Item("sf_k_unit_name").ToString
            re_sale.sale_p.Text = dr_supp.Item("sf_sale").ToString
            re_sale.k_khasm0.Text = dr_supp.Item("sf_khasm_p").ToString
            ' Joins code and unit with a hyphen, so code A1 with unit box gives "A1-box".
            re_sale.tot0.Text = k_code0.Text & "-" & dr_supp.Item("sf_k_unit_name").ToString
            ' Both strings are converted to Double before dividing, giving a per-unit discount; a
            ' line discount of 10 over 4 units gives 2.5.
            re_sale.k_khasm0_c.Text = dr_supp.Item("sf_khasm_c").ToString / dr_supp.Item("sf_count").ToString
            re_sale.k_n_nom.Text = dr_supp.Item("sf_k_name").ToString
            re_sale.k_n_nom0.Text = k_code0.Text
            ' The tax flag and tax value come from the kinds row for this code, with quotes
            ' doubled as in the account lookup.
            re_sale.k_tax.Checked = DLookup("tax", "kinds", "k_code='" & Replace(dr_supp.Item("sf_k_code").ToString, "'", "''") & "'")
            re_sale.k_tax_valu.Text = (DLookup("k_tax_valu", "kinds", "k_code='" & Replace(dr_supp.Item("sf_k_code").ToString, "'", "''") & "'"))
            Conn.Close()
            ' This form closes first, and then the cursor goes to the quantity box on re_sale.
            Me.Close()
            re_sale.countt.Focus()
        End If

    End Sub

  
End Class
