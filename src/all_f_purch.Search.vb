Imports System.Data.SqlClient

Partial Public Class all_f_purch
    Inherits System.Windows.Forms.Form

    Private Sub all_f_purch_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If u_level = "مستخدم" And u_s09 = False And u_s13 = False Then
            msgbox_f0("عفوا يا سيد : " & My.Settings.user_in & "  ليس لديك صلاحية")
            Exit Sub
        End If
        ComboBoxData(stor_name0, "stors", "stor_name", "stor_name like'%%'", "stor_name")
        ComboBoxData_non(box_name0, "acounts", "ac_name", "ac_kind='صندوق'", "ac_name")
        ComboBoxData(user0, "users", "U_username", "U_username like'%%'", "U_username")
        stor_name0.Text = ""
        box_name0.Text = ""
        user0.Text = ""
        ds = New DataSet()
        ' With tax off the tax columns and total are hidden (ListView1 11 = f_tax, List2 12 = sf_tax).
        If tax_ok0 = False Then
            ListView1.Columns(11).Width = 0
            List2.Columns(12).Width = 0
            g_tax.Visible = False
            g_tax_l.Visible = False
        End If
        Labl8.Text = g_kind0.EditValue
        ' The current month, so that a first search lists something.
        reng.SelectedIndex = 4
    End Sub

    Private Function returns() As Boolean
        Return g_kind0.EditValue = "مردودات المشتريات"
    End Function

    Private Sub Button9_Click(sender As Object, e As EventArgs) Handles Button9.Click
        oto00.Text = ""
        fs_code0.Text = ""
        id_ky0.Text = ""
        lok0.Text = ""
        List2.Items.Clear()
        fill_all_purch(If(returns(), "f_re_purch", "f_purch"))
    End Sub

    ''' <summary>
    ''' Lists the purchases (or returns) of the date range and filters into ListView1 and the form's
    ''' ds table "Table" (which print_report binds), with the totals below.
    ''' </summary>
    Sub fill_all_purch(ByVal tbl As String)
        Try
            ListView1.Items.Clear()
            Dim qstring As String = "SELECT * from " & tbl & " where fs_date >=@xfrom and  fs_date <=@xto"
            qstring += " and stor_name like '%' + @stor_name + '%' and ac_code like '%' + @ac_code + '%'"
            qstring += " and box_name like '%' + @box_name + '%' and fs_ref like '%' + @fs_ref + '%' and user_add like '%' + @user_add + '%'"
            If u_fasl = "True" Then qstring += " and yr =@yr"
            If f_kind0.EditValue = "آجل" Then
                qstring += " and fs_baki > 0 "
            ElseIf f_kind0.EditValue = "نقدي" Then
                qstring += " and fs_baki = 0 "
            End If
            qstring += " and fs_memo like '%' + @fs_memo + '%' ORDER BY fs_code DESC "
            cmd = New SqlCommand(qstring, Conn)
            cmd.Parameters.AddWithValue("@xfrom", CDate(date_from.Text))
            cmd.Parameters.AddWithValue("@xto", CDate(date_to.Text))
            cmd.Parameters.AddWithValue("@stor_name", stor_name0.Text)
            cmd.Parameters.AddWithValue("@ac_code", ac_code0.Text)
            cmd.Parameters.AddWithValue("@box_name", box_name0.Text)
            cmd.Parameters.AddWithValue("@fs_ref", fs_ref0.Text)
            cmd.Parameters.AddWithValue("@user_add", user0.Text)
            If u_fasl = "True" Then cmd.Parameters.AddWithValue("@yr", CStr(curnt_year))
            cmd.Parameters.AddWithValue("@fs_memo", fs_memo0.Text)
            da = New SqlDataAdapter(cmd)
            ds.Clear()
            da.Fill(ds, "Table")
            Dim t As DataTable = ds.Tables("Table")
            Dim cols() As String = {"oto", "", "fs_date", "fs_time", "fs_code", "fs_ref", "ac_name", "fs_pmethod", "fs_total", "fs_khasm_c", "fs_safi", "f_tax", "fs_madfo", "fs_baki", "stor_name", "box_name", "lok", "id_ky"}
            Dim g(5) As Double
            For i As Integer = 0 To t.Rows.Count - 1
                Dim arr(17) As String
                For c As Integer = 0 To 17
                    If cols(c) <> "" Then arr(c) = t.Rows(i)(cols(c)).ToString
                Next
                arr(1) = t.Rows.Count - i
                arr(2) = CDate(arr(2))
                g(0) += Val(arr(8)) : g(1) += Val(arr(9)) : g(2) += Val(t.Rows(i)("fs_safi_a").ToString)
                g(3) += Val(arr(12)) : g(4) += Val(arr(13)) : g(5) += Val(arr(11))
                ListView1.Items.Add(New ListViewItem(arr))
            Next
            g1.Text = g(0) : g2.Text = g(1) : g3.Text = g(2) : g4.Text = g(3) : g5.Text = g(4) : g_tax.Text = g(5)
        Catch ex As Exception
            msgbox_f0("حدث خطأ غير معروف أثناء تخزين البيانات يرجى التدقيق والمحاوله مره أخرى ")
        End Try
        Conn.Close()
    End Sub

    ''' <summary>Shows the lines of the selected document (by id_ky) in List2.</summary>
    Sub fil_sub_purch(ByVal tbl As String)
        Try
            List2.Items.Clear()
            Dim cmd As New SqlCommand("SELECT * from " & tbl & " where id_ky =@id_ky", Conn)
            cmd.Parameters.AddWithValue("@id_ky", id_ky0.Text)
            Dim ds1 As New DataSet
            Dim da1 As New SqlDataAdapter(cmd)
            da1.Fill(ds1, "Table1")
            Dim cols() As String = {"oto", "", "fs_code", "sf_k_code", "sf_k_name", "sf_k_unit_name", "sf_raseed", "sf_count", "sf_sale", "sf_b_total", "sf_khasm_p", "sf_khasm_c", "sf_tax", "sf_total"}
            For i As Integer = 0 To ds1.Tables(0).Rows.Count - 1
                Dim arr(13) As String
                For c As Integer = 0 To 13
                    If cols(c) <> "" Then arr(c) = ds1.Tables(0).Rows(i)(cols(c)).ToString
                Next
                arr(1) = i + 1
                List2.Items.Add(New ListViewItem(arr))
            Next
        Catch ex As Exception
            msgbox_f0("حدث خطأ غير معروف أثناء تخزين البيانات يرجى التدقيق والمحاوله مره أخرى ")
        End Try
        Conn.Close()
    End Sub

    Private Sub ListView1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListView1.SelectedIndexChanged
        If ListView1.SelectedItems.Count > 0 Then
            oto00.Text = ListView1.SelectedItems(0).Text
            fs_code0.Text = ListView1.SelectedItems(0).SubItems(4).Text
            lok0.Text = ListView1.SelectedItems(0).SubItems(16).Text
            id_ky0.Text = ListView1.SelectedItems(0).SubItems(17).Text
            fil_sub_purch(If(returns(), "sub_re_purch", "sub_purch"))
        End If
    End Sub

    ''' <summary>Opens the selected document in its own screen, to view (locked) or to edit.</summary>
    Sub open_purch(ByVal edit As Boolean)
        If String.IsNullOrEmpty(oto00.Text) Then
            msgbox_f0("يرجى اختيار فاتورة")
            Exit Sub
        End If
        If edit Then
            If u_level = "مستخدم" And If(returns(), u_s15, u_s11) = False Then
                msgbox_f0("عفوا يا سيد : " & My.Settings.user_in & "  ليس لديك صلاحية")
                Exit Sub
            End If
            If lok0.Text = "True" Then
                msgbox_f0("لا يمكن التعديل على فاتورة مرحلة .. قم بإلغاء الترحيل أولا")
                Exit Sub
            End If
        End If
        If returns() Then
            If Application.OpenForms.OfType(Of f_re_purch).Any Then
                msgbox_f0(" مفتوح مسبقا  ... يرجى الإغلاق قبل الاستمرار")
                Exit Sub
            End If
            SQLstr_f_re_purch = "SELECT * FROM f_re_purch WHERE id_ky = @id_ky"
            SQLstr_sub_re_purch = "SELECT * FROM sub_re_purch WHERE id_ky = @id_ky"
            f_re_purch.id_ky.Text = id_ky0.Text
            f_re_purch.hala.Text = If(edit, "edit", "view")
            f_re_purch.hala2.Text = If(edit, "تعديل", "عرض")
            f_re_purch.MdiParent = g_mainform
            f_re_purch.Show()
            f_re_purch.t_Open_f_re_purch()
            If edit Then f_re_purch.unlok_b() Else f_re_purch.lok_b()
        Else
            If Application.OpenForms.OfType(Of f_purch).Any Then
                msgbox_f0(" مفتوح مسبقا  ... يرجى الإغلاق قبل الاستمرار")
                Exit Sub
            End If
            SQLstr_f_purch = "SELECT * FROM f_purch WHERE id_ky = @id_ky"
            SQLstr_sub_purch = "SELECT * FROM sub_purch WHERE id_ky = @id_ky"
            f_purch.id_ky.Text = id_ky0.Text
            f_purch.hala.Text = If(edit, "edit", "view")
            f_purch.hala2.Text = If(edit, "تعديل", "عرض")
            f_purch.MdiParent = g_mainform
            f_purch.Show()
            f_purch.t_Open_f_purch()
            If edit Then f_purch.unlok_b() Else f_purch.lok_b()
        End If
    End Sub

    Private Sub ListView1_DoubleClick(sender As Object, e As EventArgs) Handles ListView1.DoubleClick
        open_purch(False)
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        open_purch(True)
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        If u_level = "مستخدم" And If(returns(), u_s16, u_s12) = False Then
            msgbox_f0("عفوا يا سيد : " & My.Settings.user_in & "  ليس لديك صلاحية")
            Exit Sub
        End If
        If String.IsNullOrEmpty(oto00.Text) Then
            msgbox_f0("يرجى اختيار فاتورة للحذف ")
            Exit Sub
        End If
        If lok0.Text = "True" Then
            msgbox_f0("لا يمكن حذف فاتورة مرحلة .. قم بإلغاء الترحيل أولا")
            Exit Sub
        End If
        msgbox_30("هل أنت متأكد من هذا الإجراء")
        If msgbox_3.DialogResult = Windows.Forms.DialogResult.Yes Then
            delete_doc(If(returns(), "f_re_purch", "f_purch"), If(returns(), "sub_re_purch", "sub_purch"), id_ky0.Text)
            Button9.PerformClick()
        End If
    End Sub

    ''' <summary>Deletes a document's lines and header by id_ky (shared with all_f_sale).</summary>
    Shared Sub delete_doc(ByVal head As String, ByVal lines As String, ByVal ky As String)
        Try
            Conn.Open()
            For Each t As String In {lines, head}
                Dim cmd As New SqlCommand("DELETE FROM " & t & " WHERE id_ky=@id_ky", Conn)
                cmd.Parameters.AddWithValue("@id_ky", ky)
                cmd.ExecuteNonQuery()
            Next
            Conn.Close()
            msgbox_f0("تم حذف الفاتورة التي اخترتها")
        Catch ex As Exception
            msgbox_f0("حدث خطأ غير معروف أثناء تخزين البيانات يرجى التدقيق والمحاوله مره أخرى ")
            Conn.Close()
        End Try
    End Sub

    ''' <summary>A new purchase or return, as the main menu opens them.</summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        If u_level = "مستخدم" And If(returns(), u_s14, u_s10) = False Then
            msgbox_f0("عفوا يا سيد : " & My.Settings.user_in & "  ليس لديك صلاحية")
            Exit Sub
        End If
        If returns() Then
            If Application.OpenForms.OfType(Of f_re_purch).Any Then
                msgbox_f0(" مفتوح مسبقا  ... يرجى الإغلاق لفتح نسخة جديدة")
                f_re_purch.Focus()
                Exit Sub
            End If
            f_re_purch.s_date.EditValue = Date.Today
            f_re_purch.s_time.EditValue = Date.Now
            f_re_purch.hala.Text = "new"
            f_re_purch.hala2.Text = "جديد"
            f_re_purch.ac_code0.Text = nakd_purch
            f_re_purch.ac_name0.Text = nakd_purch_t
            f_re_purch.ac_tax.Checked = nakd_purch_tax
            f_re_purch.MdiParent = g_mainform
            f_re_purch.Show()
            f_re_purch.maxid_sales()
        Else
            If Application.OpenForms.OfType(Of f_purch).Any Then
                msgbox_f0(" مفتوح مسبقا  ... يرجى الإغلاق لفتح نسخة جديدة")
                f_purch.Focus()
                Exit Sub
            End If
            f_purch.s_date.EditValue = Date.Today
            f_purch.s_time.EditValue = Date.Now
            f_purch.hala.Text = "new"
            f_purch.hala2.Text = "جديد"
            f_purch.ac_code0.Text = nakd_purch
            f_purch.ac_name0.Text = nakd_purch_t
            f_purch.ac_tax.Checked = nakd_purch_tax
            f_purch.MdiParent = g_mainform
            f_purch.Show()
            f_purch.maxid_sales()
        End If
    End Sub

    ''' <summary>Prints the selected invoice again, in the paper kind of the settings.</summary>
    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles Button7.Click
        If String.IsNullOrEmpty(oto00.Text) Then
            msgbox_f0("يرجى اختيار فاتورة")
            Exit Sub
        End If
        c_print = u_print_count
        Dim kind As String = If(returns(), re_purch_kind, purch_kind)
        If kind = "ورقة رول" Then
            If returns() Then print_invoice_re() Else print_invoice()
        ElseIf kind = "ورقة كاملة a4" Then
            If returns() Then print_invoice2_re() Else print_invoice2()
        End If
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        box_name0.Text = ""
    End Sub

    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        user0.Text = ""
    End Sub

    Private Sub Button8_Click(sender As Object, e As EventArgs) Handles Button8.Click
        stor_name0.Text = ""
    End Sub

    Private Sub Button12_Click(sender As Object, e As EventArgs) Handles Button12.Click
        ac_code0.Text = ""
        ac_name0.Text = ""
    End Sub

    Private Sub Button10_Click(sender As Object, e As EventArgs) Handles Button10.Click
        Me.Close()
    End Sub

    Private Sub btn_k_Click(sender As Object, e As EventArgs) Handles btn_k.Click
        Dim D As New acount_in
        D.frms.Text = "all_f_purch"
        D.ac_kind00.Text = "مورد"
        D.s2.Text = "مورد"
        D.s1.Text = ""
        D.fill_all_acounts()
        D.s1.Focus()
        If D.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ac_code0.Text = D.ListView1.SelectedItems(0).SubItems(2).Text
            ac_name0.Text = D.ListView1.SelectedItems(0).SubItems(3).Text
        End If
        D.Dispose()
    End Sub

    Private Sub DTP1_ValueChanged(sender As Object, e As EventArgs) Handles DTP1.ValueChanged
        date_from.Text = DTP1.Text
    End Sub

    Private Sub DTP2_ValueChanged(sender As Object, e As EventArgs) Handles DTP2.ValueChanged
        date_to.Text = DTP2.Text
    End Sub

    Private Sub date_Leave(sender As Object, e As EventArgs) Handles date_from.Leave, date_to.Leave
        If Not IsDate(CType(sender, MaskedTextBox).Text) Then
            MsgBox("تاريخ غير صالح")
            CType(sender, MaskedTextBox).Focus()
        End If
    End Sub

    Private Sub reng_SelectedIndexChanged(sender As Object, e As EventArgs) Handles reng.SelectedIndexChanged
        reng_dates(reng, date_from, date_to)
    End Sub

    ''' <summary>
    ''' Date range presets of the lists (as all_gornal): today, yesterday, this week, month, year,
    ''' last year; with u_fasl on, both ends are kept inside the current year.
    ''' </summary>
    Shared Sub reng_dates(ByVal reng As ComboBox, ByVal date_from As MaskedTextBox, ByVal date_to As MaskedTextBox)
        Dim t As Date = Date.Today
        Select Case reng.Text
            Case "من تاريخ"
                reng.Focus()
            Case "اليوم"
                date_from.Text = t
                date_to.Text = t
            Case "الأمس"
                date_from.Text = t.AddDays(-1)
                date_to.Text = t.AddDays(-1)
            Case "الأسبوع الحالي"
                Dim FDOW As Date = t.AddDays(-1 * t.DayOfWeek)
                date_from.Text = Format(FDOW.AddDays(-1), "dd/MM/yyyy")
                date_to.Text = Format(FDOW.AddDays(5), "dd/MM/yyyy")
            Case "الشهر الحالي"
                date_from.Text = New Date(t.Year, t.Month, 1)
                date_to.Text = New Date(t.Year, t.Month, Date.DaysInMonth(t.Year, t.Month))
            Case "العام الحالي"
                date_from.Text = New Date(t.Year, 1, 1)
                date_to.Text = New Date(t.Year, 12, 31)
            Case "من البداية"
                date_from.Text = DateTimePicker.MinimumDateTime
                date_to.Text = New Date(t.Year, 12, 31)
            Case "العام السابق"
                date_from.Text = New Date(t.Year - 1, 1, 1)
                date_to.Text = New Date(t.Year - 1, 12, 31)
        End Select
        If u_fasl = "True" And IsDate(date_from.Text) And IsDate(date_to.Text) Then
            If Year(date_from.Text) <> curnt_year Or Year(date_to.Text) <> curnt_year Then
                msgbox_f0(" يجب اختيار تاريخ داخل السنة الحالية")
            End If
            If Year(date_from.Text) <> curnt_year Then date_from.Text = New Date(curnt_year, 1, 1)
            If Year(date_to.Text) <> curnt_year Then date_to.Text = New Date(curnt_year, 12, 31)
        End If
    End Sub

    Private Sub g_kind0_SelectedIndexChanged(sender As Object, e As EventArgs) Handles g_kind0.SelectedIndexChanged
        Labl8.Text = g_kind0.EditValue
        ListView1.Items.Clear()
        List2.Items.Clear()
        oto00.Text = ""
        fs_code0.Text = ""
        id_ky0.Text = ""
        lok0.Text = ""
        g1.Text = 0 : g2.Text = 0 : g3.Text = 0 : g4.Text = 0 : g5.Text = 0 : g_tax.Text = 0
    End Sub

End Class
