' Menu click handlers on the main MDI form that open report forms and document-entry forms. Each
' handler first checks u_level against one literal level together with one per-feature flag. When
' that level lacks the flag, it shows a refusal message naming My.Settings.user_in and stops.
' Document forms get today's date, the current time and new-state markers in hala and hala2,
' become MDI children of this form and are shown. A maxid_ helper then reads the highest numeric
' fs_code from the matching table and writes the next number into the form. Each helper opens and
' closes the shared Conn itself.
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors
Imports DevExpress.XtraWizard
Imports System.IO
Imports DevExpress.XtraBars
Imports System.Text
Imports DevExpress.Utils
Imports DevExpress.Utils.FormShadow

Partial Public Class g_mainform
    Inherits System.Windows.Forms.Form

#Region "Accounts"

    ''' <summary>
    ''' The gate blocks only when u_level equals this literal and u_k01 is False. Any other level
    ''' passes whatever the flag holds. And evaluates both sides, and a blocked click opens nothing.
    ''' </summary>
    Private Sub قائمةالدخلToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles قائمةالدخلToolStripMenuItem.Click
        If u_level = "مستخدم" And u_k01 = False Then
            msgbox_f0("عفوا يا سيد : " & My.Settings.user_in & "  ليس لديك صلاحية")
            Exit Sub


        End If

        ' conn.txt beside the executable is read as windows-1256, and every vbNewLine is removed
        ' so text split over lines joins into one string before it goes to DecryptConnection. No
        ' Try surrounds this, so a missing or unreadable file throws out of the click handler.
        Dim connText = DecryptConnection(File.ReadAllText(Application.StartupPath + "\conn.txt", Encoding.GetEncoding("windows-1256")).Replace(vbNewLine, ""))
        ' A decrypted text holding ".net" anywhere blocks the form with a message. String.Contains
        ' is case-sensitive, so ".NET" would not match.
        If connText.Contains(".net") Then

            msgbox_f0("عفوا يا سيد : " & My.Settings.user_in & " بعض الخصائص معطله في النسخة التجريبية")
            Exit Sub


        End If
        dakhl.Show()
    End Sub

    ''' <summary>
    ''' Same gate, same u_k01 flag and same conn.txt check as the handler above, differing only in
    ''' the form it shows.
    ''' </summary>
    Private Sub الميزانيةالعموميةToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles الميزانيةالعموميةToolStripMenuItem.Click
        If u_level = "مستخدم" And u_k01 = False Then
            msgbox_f0("عفوا يا سيد : " & My.Settings.user_in & "  ليس لديك صلاحية")
            Exit Sub


        End If
        Dim connText = DecryptConnection(File.ReadAllText(Application.StartupPath + "\conn.txt", Encoding.GetEncoding("windows-1256")).Replace(vbNewLine, ""))
        If connText.Contains(".net") Then

            msgbox_f0("عفوا يا سيد : " & My.Settings.user_in & " بعض الخصائص معطله في النسخة التجريبية")
            Exit Sub


        End If
        mezania_o.Show()
    End Sub
#End Region

#Region "Sales masters"
    ''' <summary>
    ''' Gate uses u_a07. Unlike the two handlers above, there is no conn.txt check before the form
    ''' opens.
    ''' </summary>
    Private Sub تغييرشكلفاتورةالمبيعاتToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles تغييرشكلفاتورةالمبيعاتToolStripMenuItem.Click
        If u_level = "مستخدم" And u_a07 = False Then
            msgbox_f0("عفوا يا سيد : " & My.Settings.user_in & "  ليس لديك صلاحية")
            Exit Sub
        End If
        inv_kind_f.Show()
    End Sub
#End Region

#Region "storage reports"


    Private Sub تقريرحركةصنفToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles تقريرحركةصنفToolStripMenuItem.Click
        If u_level = "مستخدم" And u_b05 = False Then
            msgbox_f0("عفوا يا سيد : " & My.Settings.user_in & "  ليس لديك صلاحية")
            Exit Sub
        End If
        ' A New movment is created per click, so each click adds another copy under this MDI
        ' parent instead of reusing one.
        Dim ee As New movment
        ee.MdiParent = Me
        ' The fields are filled after Show, so these values replace whatever the form itself sets
        ' while it loads.
        ee.Show()
        ee.reng.Text = "الشهر الحالي"
        ' The first day of the current month is built day first and parsed by CDate under the
        ' current culture. For example, on 15 March 2024 the string is "01/03/2024".
        ee.date_from.Text = CDate("01/" & Month(System.DateTime.Today).ToString.PadLeft(2, "0") & "/" & Year(System.DateTime.Today))
        ' DaysInMonth supplies the last day of the month. For February 2024 it returns 29, so the
        ' string becomes "29/02/2024".
        ee.date_to.Text = CDate(DateTime.DaysInMonth(DateTime.Now.Year, DateTime.Now.Month) & "/" & Month(System.DateTime.Today).ToString.PadLeft(2, "0") & "/" & Year(System.DateTime.Today))

        ee.haraka0.Text = "جميع الحركات"
        ee.haraka00.Text = ""
        ee.stor_name0.Text = My.Settings.default_stor
    End Sub

    Private Sub تقريربضاعةمخزنToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles تقريربضاعةمخزنToolStripMenuItem.Click
        If u_level = "مستخدم" And u_b06 = False Then
            msgbox_f0("عفوا يا سيد : " & My.Settings.user_in & "  ليس لديك صلاحية")
            Exit Sub
        End If
        Dim ggt As New stor_balanc
        ggt.MdiParent = Me
        ggt.Show()
        ggt.stor_name0.Text = My.Settings.default_stor
        ggt.Focus()

    End Sub

    ''' <summary>
    ''' Same movment setup and same u_b05 flag as the handler above. Only the field that takes focus
    ''' differs, serial0 here.
    ''' </summary>
    Private Sub بحثعنكودسريالSesToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles بحثعنكودسريالSesToolStripMenuItem.Click
        If u_level = "مستخدم" And u_b05 = False Then
            msgbox_f0("عفوا يا سيد : " & My.Settings.user_in & "  ليس لديك صلاحية")
            Exit Sub
        End If
        Dim ee As New movment
        ee.MdiParent = Me
        ee.Show()
        ee.reng.Text = "الشهر الحالي"
        ee.date_from.Text = CDate("01/" & Month(System.DateTime.Today).ToString.PadLeft(2, "0") & "/" & Year(System.DateTime.Today))
        ee.date_to.Text = CDate(DateTime.DaysInMonth(DateTime.Now.Year, DateTime.Now.Month) & "/" & Month(System.DateTime.Today).ToString.PadLeft(2, "0") & "/" & Year(System.DateTime.Today))

        ee.haraka0.Text = "جميع الحركات"
        ee.haraka00.Text = ""
        ee.stor_name0.Text = My.Settings.default_stor
        ee.serial0.Focus()
    End Sub
    ''' <summary>
    ''' Again the same movment setup under u_b05, this time leaving focus in shohna0.
    ''' </summary>
    Private Sub تقريرشحنةToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles تقريرشحنةToolStripMenuItem.Click
        If u_level = "مستخدم" And u_b05 = False Then
            msgbox_f0("عفوا يا سيد : " & My.Settings.user_in & "  ليس لديك صلاحية")
            Exit Sub
        End If
        Dim ee As New movment
        ee.MdiParent = Me
        ee.Show()
        ee.reng.Text = "الشهر الحالي"
        ee.date_from.Text = CDate("01/" & Month(System.DateTime.Today).ToString.PadLeft(2, "0") & "/" & Year(System.DateTime.Today))
        ee.date_to.Text = CDate(DateTime.DaysInMonth(DateTime.Now.Year, DateTime.Now.Month) & "/" & Month(System.DateTime.Today).ToString.PadLeft(2, "0") & "/" & Year(System.DateTime.Today))

        ee.haraka0.Text = "جميع الحركات"
        ee.haraka00.Text = ""
        ee.stor_name0.Text = My.Settings.default_stor
        ee.shohna0.Focus()
    End Sub
    Private Sub تقريرالمخرونالواردوالمنصرفToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles تقريرالمخرونالواردوالمنصرفToolStripMenuItem.Click
        If u_level = "مستخدم" And u_b07 = False Then
            msgbox_f0("عفوا يا سيد : " & My.Settings.user_in & "  ليس لديك صلاحية")
            Exit Sub
        End If

    End Sub

    ''' <summary>
    ''' Both account-statement items share kashf_h and differ only in report_kind: "master" here and
    ''' "detail" in the next handler. On 15 March 2024 the range runs from 1 March 2024 to 15 March
    ''' 2024.
    ''' </summary>
    Private Sub كشفحسابToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles كشفحسابToolStripMenuItem.Click
        If u_level = "مستخدم" And u_c05 = False Then
            msgbox_f0("عفوا يا سيد : " & My.Settings.user_in & "  ليس لديك صلاحية")
            Exit Sub
        End If
        kashf_h.Show()
        kashf_h.from_date.Text = CDate("01/" & Month(System.DateTime.Today).ToString.PadLeft(2, "0") & "/" & Year(System.DateTime.Today))
        kashf_h.to_date.Text = System.DateTime.Today
        kashf_h.report_kind.Text = "master"
    End Sub

    Private Sub كشفحساببالأصنافToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles كشفحساببالأصنافToolStripMenuItem.Click
        If u_level = "مستخدم" And u_c05 = False Then
            msgbox_f0("عفوا يا سيد : " & My.Settings.user_in & "  ليس لديك صلاحية")
            Exit Sub
        End If
        kashf_h.Show()
        kashf_h.from_date.Text = CDate("01/" & Month(System.DateTime.Today).ToString.PadLeft(2, "0") & "/" & Year(System.DateTime.Today))
        kashf_h.to_date.Text = System.DateTime.Today
        kashf_h.report_kind.Text = "detail"
    End Sub
#End Region

#Region "Sales masters"
    Private Sub فاتورةمبيعاتToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles فاتورةمبيعاتToolStripMenuItem.Click
        If u_level = "مستخدم" And u_s02 = False Then
            msgbox_f0("عفوا يا سيد : " & My.Settings.user_in & "  ليس لديك صلاحية")
            Exit Sub

        End If
        ' A New f_sale is created per click, so several can be open at once. Its account fields
        ' start from nakd, nakd_t and nakd_tax before it is shown.
        Dim ss As New f_sale
        ss.s_date.EditValue = System.DateTime.Today
        ss.s_time.EditValue = System.DateTime.Now
        ss.hala.Text = "new"
        ss.hala2.Text = "جديد"
        ss.mandop.Text = ""
        ss.ac_code0.Text = nakd
        ss.ac_name0.Text = nakd_t
        ss.ac_tax.Checked = nakd_tax
        ss.MdiParent = Me
        ss.Show()
        Try


            Dim sq As String
            ' Only the exact string "True" limits the maximum to rows whose yr equals curnt_year
            ' as text. With curnt_year 2024 and codes 1 to 40 stored that year, the form gets 41.
            ' MAX over no rows yields NULL, which passes through NZ before the addition.
            If u_separeat = "True" Then
                ' MAX runs over CONVERT(INT, fs_code) so the codes compare as numbers. With codes
                ' "9" and "10" a text MAX would give "9"; the integer MAX gives 10, so the next
                ' code is 11. A code that cannot convert to INT makes the query fail, and the
                ' Catch shows the error and leaves fs_code unset.
                sq = "SELECT max(CONVERT(INT, fs_code)) as id FROM f_sale  where yr = @yr"

            Else
                ' Any other u_separeat value, "true" included, numbers across all years. @yr is
                ' still added below, but this text does not refer to it.
                sq = "Select max(CONVERT(INT, fs_code)) As id FROM f_sale"
            End If
            Dim com As New SqlCommand(sq, Conn)
            com.Parameters.AddWithValue("@yr", CStr(curnt_year))

            ' Conn is shared across these helpers. Open throws if it is already open, which sends
            ' control to the Catch, and that Catch then closes it.
            Conn.Open()
            Dim reader As SqlDataReader
            reader = com.ExecuteReader()
            ' An aggregate with no GROUP BY returns exactly one row, so a single Read is enough.
            reader.Read()
            ' The result goes into this ss instance directly. maxid_sales is not used here.
            ss.fs_code.Text = NZ(reader("id")) + 1

            reader.Close()
            Conn.Close()
        Catch ex As Exception
            ' Any failure is reported here. The form stays open with its code field as it was,
            ' and the connection is closed.
            Conn.Close()
            msgbox_f0(ex.Message)
        End Try

        ss.Focus()
    End Sub

    ''' <summary>
    ''' Same query, year rule and error path as the sale handler. The result is written to
    ''' f_sale.fs_code rather than to a form created with New.
    ''' </summary>
    Sub maxid_sales()
        Try


            Dim sq As String
            If u_separeat = "True" Then
                sq = "SELECT max(CONVERT(INT, fs_code)) as id FROM f_sale  where yr = @yr"

            Else
                sq = "Select max(CONVERT(INT, fs_code)) As id FROM f_sale"
            End If
            Dim com As New SqlCommand(sq, Conn)
            com.Parameters.AddWithValue("@yr", CStr(curnt_year))

            Conn.Open()
            Dim reader As SqlDataReader
            reader = com.ExecuteReader()
            reader.Read()
            f_sale.fs_code.Text = NZ(reader("id")) + 1

            reader.Close()
            Conn.Close()
        Catch ex As Exception
            Conn.Close()
            msgbox_f0(ex.Message)
        End Try
    End Sub

    Private Sub مرتجعمبيعاتToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles مرتجعمبيعاتToolStripMenuItem.Click
        If u_level = "مستخدم" And u_s06 = False Then
            msgbox_f0("عفوا يا سيد : " & My.Settings.user_in & "  ليس لديك صلاحية")
            Exit Sub

        End If
        ' Only one copy may be open at a time. If any re_sale is among OpenForms, the user is told
        ' and re_sale is focused. Otherwise re_sale is reset to a new document.
        If System.Windows.Forms.Application.OpenForms.OfType(Of re_sale).Any = True Then
            msgbox_f0(" مفتوح مسبقا  ... يرجى الإغلاق لفتح نسخة جديدة")
            re_sale.Focus()
            Exit Sub
        Else
            re_sale.s_date.EditValue = System.DateTime.Today
            re_sale.s_time.EditValue = System.DateTime.Now
            re_sale.hala.Text = "new"
            re_sale.hala2.Text = "جديد"
            re_sale.mandop.Text = ""
            re_sale.ac_code0.Text = nakd
            re_sale.ac_name0.Text = nakd_t
            re_sale.ac_tax.Checked = nakd_tax
            re_sale.MdiParent = Me
            re_sale.Show()
            ' The code is fetched after Show, so it replaces any value the form sets while
            ' loading.
            maxid_re_sale()
            re_sale.Focus()
        End If


    End Sub
    ''' <summary>
    ''' Numbers re_sale from its own table, so its codes run separately from f_sale's, under the
    ''' same year rule.
    ''' </summary>
    Sub maxid_re_sale()
        Try


            Dim sq As String
            If u_separeat = "True" Then
                sq = "SELECT max(CONVERT(INT, fs_code)) as id FROM re_sale  where yr = @yr"

            Else
                sq = "Select max(CONVERT(INT, fs_code)) As id FROM re_sale"
            End If
            Dim com As New SqlCommand(sq, Conn)
            com.Parameters.AddWithValue("@yr", CStr(curnt_year))

            Conn.Open()
            Dim reader As SqlDataReader
            reader = com.ExecuteReader()
            reader.Read()
            re_sale.fs_code.Text = NZ(reader("id")) + 1

            reader.Close()
            Conn.Close()
        Catch ex As Exception
            Conn.Close()
            msgbox_f0(ex.Message)
        End Try
    End Sub

#End Region

#Region "Purchases Masters"

    Private Sub فاتورةمشترياتToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles فاتورةمشترياتToolStripMenuItem.Click
        If u_level = "مستخدم" And u_s10 = False Then
            msgbox_f0("عفوا يا سيد : " & My.Settings.user_in & "  ليس لديك صلاحية")
            Exit Sub

        End If
        ' Same single-copy rule as re_sale, checked through OpenForms before any field is touched.
        If System.Windows.Forms.Application.OpenForms.OfType(Of f_purch).Any = True Then

            msgbox_f0(" مفتوح مسبقا  ... يرجى الإغلاق لفتح نسخة جديدة")
            f_purch.Focus()
            Exit Sub


        Else


            ' Unlike the sales forms, no default account fields are filled here.
            f_purch.s_date.EditValue = System.DateTime.Today
            f_purch.s_time.EditValue = System.DateTime.Now
            f_purch.hala.Text = "new"
            f_purch.hala2.Text = "جديد"
            f_purch.mandop.Text = ""
            f_purch.MdiParent = Me
            f_purch.Show()
            maxid_purch()
            f_purch.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Reads the next code from the f_purch table for the f_purch form, with the same u_separeat
    ''' year rule and error handling as the sales helpers.
    ''' </summary>
    Sub maxid_purch()
        Try


            Dim sq As String
            If u_separeat = "True" Then
                sq = "SELECT max(CONVERT(INT, fs_code)) as id FROM f_purch  where yr = @yr"

            Else
                sq = "Select max(CONVERT(INT, fs_code)) As id FROM f_purch"
            End If
            Dim com As New SqlCommand(sq, Conn)
            com.Parameters.AddWithValue("@yr", CStr(curnt_year))

            Conn.Open()
            Dim reader As SqlDataReader
            reader = com.ExecuteReader()
            reader.Read()
            f_purch.fs_code.Text = NZ(reader("id")) + 1

            reader.Close()
            Conn.Close()
        Catch ex As Exception
            Conn.Close()
            msgbox_f0(ex.Message)
        End Try
    End Sub

    Private Sub عرضأسعارToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles عرضأسعارToolStripMenuItem.Click
        If u_level = "مستخدم" And u_s18 = False Then
            msgbox_f0("عفوا يا سيد : " & My.Settings.user_in & "  ليس لديك صلاحية")
            Exit Sub

        End If
        ' Same single-copy rule, applied to ard.
        If System.Windows.Forms.Application.OpenForms.OfType(Of ard).Any = True Then

            msgbox_f0(" مفتوح مسبقا  ... يرجى الإغلاق لفتح نسخة جديدة")
            ard.Focus()
            Exit Sub


        Else


            ' MdiParent is set before the fields here, while the other forms set it just before
            ' Show. Either order shows the form as an MDI child.
            ard.MdiParent = Me
            ard.s_date.EditValue = System.DateTime.Today
            ard.s_time.EditValue = System.DateTime.Now
            ard.hala.Text = "new"
            ard.hala2.Text = "جديد"
            ard.mandop.Text = ""

            ard.Show()
            maxid_ard()
            ard.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Reads the next code from the ard table, keeping ard's numbering apart from the invoice
    ''' tables.
    ''' </summary>
    Sub maxid_ard()
        Try


            Dim sq As String
            If u_separeat = "True" Then
                sq = "SELECT max(CONVERT(INT, fs_code)) as id FROM ard  where yr = @yr"

            Else
                sq = "Select max(CONVERT(INT, fs_code)) As id FROM ard"
            End If
            Dim com As New SqlCommand(sq, Conn)
            com.Parameters.AddWithValue("@yr", CStr(curnt_year))

            Conn.Open()
            Dim reader As SqlDataReader
            reader = com.ExecuteReader()
            reader.Read()
            ard.fs_code.Text = NZ(reader("id")) + 1

            reader.Close()
            Conn.Close()
        Catch ex As Exception
            Conn.Close()
            msgbox_f0(ex.Message)
        End Try
    End Sub

    Private Sub مرتجعمشترياتToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles مرتجعمشترياتToolStripMenuItem.Click

        If u_level = "مستخدم" And u_s14 = False Then
            msgbox_f0("عفوا يا سيد : " & My.Settings.user_in & "  ليس لديك صلاحية")
            Exit Sub

        End If

        ' Same single-copy rule, applied to f_re_purch.
        If System.Windows.Forms.Application.OpenForms.OfType(Of f_re_purch).Any = True Then
            msgbox_f0(" مفتوح مسبقا  ... يرجى الإغلاق لفتح نسخة جديدة")
            f_re_purch.Focus()
            Exit Sub
        Else
            f_re_purch.s_date.EditValue = System.DateTime.Today
            f_re_purch.s_time.EditValue = System.DateTime.Now
            f_re_purch.hala.Text = "new"
            f_re_purch.hala2.Text = "جديد"
            f_re_purch.mandop.Text = ""
            f_re_purch.MdiParent = Me
            f_re_purch.Show()
            maxid_re_purch()
            f_re_purch.Focus()
        End If

    End Sub

    ''' <summary>
    ''' Numbers f_re_purch from its own table, so its codes do not follow f_purch's.
    ''' </summary>
    Sub maxid_re_purch()
        Try


            Dim sq As String
            If u_separeat = "True" Then
                sq = "SELECT max(CONVERT(INT, fs_code)) as id FROM f_re_purch  where yr = @yr"

            Else
                sq = "Select max(CONVERT(INT, fs_code)) As id FROM f_re_purch"
            End If
            Dim com As New SqlCommand(sq, Conn)
            com.Parameters.AddWithValue("@yr", CStr(curnt_year))

            Conn.Open()
            Dim reader As SqlDataReader
            reader = com.ExecuteReader()
            reader.Read()
            f_re_purch.fs_code.Text = NZ(reader("id")) + 1

            reader.Close()
            Conn.Close()
        Catch ex As Exception
            Conn.Close()
            msgbox_f0(ex.Message)
        End Try
    End Sub

#End Region

#Region "Storage"
    Private Sub الجردToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles الجردToolStripMenuItem.Click

        If u_level = "مستخدم" And u_s22 = False Then
            msgbox_f0("عفوا يا سيد : " & My.Settings.user_in & "  ليس لديك صلاحية")
            Exit Sub

        End If



        ' There is no OpenForms check here. A second click resets gard's date, time, state and
        ' code to a new document, and no Focus call follows.
        gard.s_date.EditValue = System.DateTime.Today
        gard.s_time.EditValue = System.DateTime.Now
        gard.hala.Text = "new"
        gard.hala2.Text = "جديد"

        gard.MdiParent = Me
        gard.Show()
        maxid_gard()


    End Sub

    ''' <summary>
    ''' Reads the next code from the gard table into gard.fs_code, using the same year rule and
    ''' error handling as the other helpers.
    ''' </summary>
    Sub maxid_gard()
        Try


            Dim sq As String
            If u_separeat = "True" Then
                sq = "SELECT max(CONVERT(INT, fs_code)) as id FROM gard  where yr = @yr"

            Else
                sq = "Select max(CONVERT(INT, fs_code)) As id FROM gard"
            End If
            Dim com As New SqlCommand(sq, Conn)
            com.Parameters.AddWithValue("@yr", CStr(curnt_year))

            Conn.Open()
            Dim reader As SqlDataReader
            reader = com.ExecuteReader()
            reader.Read()
            gard.fs_code.Text = NZ(reader("id")) + 1

            reader.Close()
            Conn.Close()
        Catch ex As Exception
            Conn.Close()
            msgbox_f0(ex.Message)
        End Try
    End Sub

    Private Sub تجويلبضاعةمنمخزنلآخرToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles تجويلبضاعةمنمخزنلآخرToolStripMenuItem.Click
        If u_level = "مستخدم" And u_s26 = False Then
            msgbox_f0("عفوا يا سيد : " & My.Settings.user_in & "  ليس لديك صلاحية")
            Exit Sub

        End If

        ' Same reset as gard, also without an OpenForms check.
        stor_trans.s_date.EditValue = System.DateTime.Today
        stor_trans.s_time.EditValue = System.DateTime.Now
        stor_trans.hala.Text = "new"
        stor_trans.hala2.Text = "جديد"

        stor_trans.MdiParent = Me
        stor_trans.Show()
        ' Numbering for this form comes from its own maxid_stor_trans method. Like the helpers in
        ' this file, it is called after Show.
        stor_trans.maxid_stor_trans()


    End Sub
#End Region

End Class
