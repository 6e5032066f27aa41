Imports System.Data.SqlClient

''' <summary>
''' A user's invoice settings: printers, invoice layout, copies, start screen and the invoice
''' options and visibility flags of the users row. t_Open_user21 loads the row of SQLstr_users2;
''' Button1 saves it back (and into the globals when it is the signed-in user).
''' </summary>
Public Class user21
    ' users bit column, caption
    Shared ReadOnly flag_cols(,) As String = {{"p_v", "معاينة قبل الطباعة"}, {"cash", "البيع نقدي افتراضياً"}, {"chk2", "فتح خصائص الصنف بعد إضافته"},
        {"chk3", "استخدام آخر سعر بيع للعميل"}, {"chk8", "إضافة الصنف تلقائياً"}, {"chk1", "دمج الأصناف المتكررة في سطر واحد"}, {"v_f1", "إظهار عمود الوحدة"}, {"v_f2", "إظهار عمود الموديل"},
        {"v_f3", "إظهار عمود الرصيد"}, {"v_f4", "إظهار عمود نسبة الخصم"}, {"v_f5", "إظهار عمود قيمة الخصم"}, {"v_f6", "إظهار عمود السيريال"},
        {"v_f7", "إظهار عمود الشحنة"}, {"v_f_hala", "إظهار حالة الفاتورة"}, {"tax_view", "إظهار إجمالي الضريبة"}, {"tax_view_a", "إظهار عمود الضريبة"},
        {"am_raseed", "إظهار رصيد العميل"}, {"v_image", "إظهار صورة الصنف"}, {"end_prog", "إغلاق البرنامج مع الشاشة الافتراضية"}}

    Private Sub user21_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        For i = 0 To flag_cols.GetUpperBound(0)
            flags.Controls.Add(New CheckBox With {.Name = flag_cols(i, 0), .Text = flag_cols(i, 1), .AutoSize = True})
        Next
        Try
            For Each p As String In Drawing.Printing.PrinterSettings.InstalledPrinters
                For Each c As ComboBox In {invoice_printer, invoice_printer_2, par_printer, else_printer}
                    c.Items.Add(p)
                Next
            Next
        Catch ex As Exception
        End Try
        inv_s_kind.Items.AddRange(New String() {"ورقة رول", "ورقة رول2", "ورقة كاملة a4", "طباعة نقطية A4", "طباعة نقطية A4-2", "ورقة كاملة a4_2", "ورقة كاملة a4_3", "فاتورة نطاق المملكة", "فاتورة أصناف شاملة الضريبة بدون تفعيل"})
        defult_form.Items.AddRange(New String() {"بلا", "فاتورة المبيعات", "نقطة بيع لمس"})
    End Sub

    Private Function texts() As ComboBox()
        Return {invoice_printer, invoice_printer_2, par_printer, else_printer, inv_s_kind, defult_form}
    End Function

    Public Sub t_Open_user21()
        Try
            Dim dt As New DataTable
            Using da As New SqlDataAdapter(SQLstr_users2, Conn.ConnectionString)
                da.Fill(dt)
            End Using
            If dt.Rows.Count = 0 Then Exit Sub
            uu.Text = dt.Rows(0)("U_username").ToString
            For Each c As CheckBox In flags.Controls
                c.Checked = CBool(NZ(dt.Rows(0)(c.Name)))
            Next
            For Each c As ComboBox In texts()
                c.Text = dt.Rows(0)(c.Name).ToString
            Next
            print_count.Value = Math.Max(1, CInt(NZ(dt.Rows(0)("print_count"))))
        Catch ex As Exception
            msgbox_f0("حدث خطأ غير معروف يرجى التدقيق والمحاوله مره أخرى ")
        End Try
    End Sub

    Private Sub Button1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button1.Click
        Dim sets As New List(Of String), cmd As New SqlCommand
        For Each c As CheckBox In flags.Controls
            sets.Add(c.Name & "=@" & c.Name)
            cmd.Parameters.Add("@" & c.Name, SqlDbType.Bit).Value = c.Checked
        Next
        For Each c As ComboBox In texts()
            sets.Add(c.Name & "=@" & c.Name)
            cmd.Parameters.Add("@" & c.Name, SqlDbType.NVarChar).Value = c.Text
        Next
        cmd.CommandText = "UPDATE users SET " & String.Join(",", sets) & ",print_count=@print_count WHERE U_username=@U_username"
        cmd.Parameters.Add("@print_count", SqlDbType.Int).Value = CInt(print_count.Value)
        cmd.Parameters.Add("@U_username", SqlDbType.NVarChar).Value = uu.Text
        Try
            Using cn As New SqlConnection(Conn.ConnectionString)
                cmd.Connection = cn
                cn.Open()
                cmd.ExecuteNonQuery()
            End Using
        Catch ex As Exception
            msgbox_f0("حدث خطأ غير معروف أثناء تخزين البيانات يرجى التدقيق والمحاوله مره أخرى ")
            Exit Sub
        End Try
        If uu.Text = My.Settings.user_in Then
            Dim f = Function(n As String) CType(flags.Controls(n), CheckBox).Checked
            u_invoice_printer = invoice_printer.Text : u_print_kind = inv_s_kind.Text : u_defult_form = defult_form.Text : u_print_count = print_count.Value
            p_v_t = f("p_v") : u_cash = f("cash") : v_chk2 = f("chk2") : v_chk3 = f("chk3") : v_chk8 = f("chk8") : repet = f("chk1")
            u_v_f1 = f("v_f1") : u_v_f2 = f("v_f2") : u_v_f3 = f("v_f3") : u_v_f4 = f("v_f4") : u_v_f5 = f("v_f5") : u_v_f6 = f("v_f6") : u_v_f7 = f("v_f7")
            u_v_f_hala = f("v_f_hala") : tax_view0 = f("tax_view") : tax_view_a0 = f("tax_view_a") : u_am_raseed = f("am_raseed") : u_v_image = f("v_image") : u_end_prog = f("end_prog")
        End If
        msgbox_f0("تم الحفظ بنجاح")
    End Sub

    ''' <summary>Closes the window, which its callers show with Show(), where the button's DialogResult alone would not.</summary>
    Private Sub Button2_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button2.Click
        Me.Close()
    End Sub
End Class
