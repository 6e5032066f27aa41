Imports System.IO
Imports System.Security.Permissions
Imports System.Security.Principal
Imports System.Runtime.InteropServices
Imports System.Management
Imports System.Text
Imports System.Data.SqlClient
Partial Public Class userscontrol
    Inherits System.Windows.Forms.Form

    Private Sub Button2_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click

        If String.IsNullOrEmpty(U_username.Text) Or String.IsNullOrEmpty(u_level.Text) Then
            msgbox_f0("يجب كتابة اسم المستخدم وكلمة المرور والمستوى الإداري")
            Exit Sub
        End If

        If String.IsNullOrEmpty(default_box.Text) Or String.IsNullOrEmpty(defult_store_Name.Text) Then
            msgbox_f0("يرجى اختيار الفرع الافتراضي و الصندوق الافتراضي")
            Exit Sub
        End If

        Dim qq1 As String = File.ReadAllText(Application.StartupPath & "\conn.txt", System.Text.Encoding.GetEncoding("windows-1256")).Replace(vbCrLf, "")
        Dim result As String = DecryptConnection(qq1)
        If result.Contains(".net") Then
            U_pasward.Text = ""
        End If

        Me.TabControl1.SelectedTab = Me.TabPage2
        Me.TabControl1.SelectedTab = Me.TabPage3
        Me.TabControl1.SelectedTab = Me.TabPage5
        Me.TabControl1.SelectedTab = Me.TabPage6
        Me.TabControl1.SelectedTab = Me.TabPage7
        Me.TabControl1.SelectedTab = Me.TabPage8
        Me.TabControl1.SelectedTab = Me.TabPage1
        If hala.Text = "new" Then


            If Not IsDBNull(DLookup("U_username", "users", "U_username='" & U_username.Text.Replace("'", "''") & "'")) Then
                msgbox_f0("اسم المستخدم موجود مسبقا ،، يرجى استخدام اسم آخر")
                Exit Sub
            End If


            Try

                Dim qu As String = "INSERT INTO users " & _
                  "(U_username,U_pasward,stop,defult_box_name,defult_Branch_Name,u_email,u_mobile,u_level,a01,a02,a03,a04,a05,a06,a07,a08,a09,b01,b02,b03,b04,b05,b06,b07,b08,b09,c01,c02,c03,c04,c05, d01,d11,d12,d13,d21,d22,d23,d31,d32,d33,d41,d51,f01,f11,f21,f31,g01,g02,g03,g04,h01,i01,k01,j01,j02,j03,j04,s01,s02,s03,s04,s05,s06,s07,s08,s09,s10,s11,s12,s13,s14,s15,s16,s17,s18,s19,s20,s21,s22,s23,s24,s25,s26,s27,s28,s29,s30,s31,s32,reph_view,par_printer,invoice_printer,invoice_printer_2,else_printer,p_v,chk1,chk2,chk3,chk4,chk5,chk6,chk7,chk8,print_count,v_f_hala,tax_view,tax_view_a,v_f1,v_f2,v_f3,v_f4,v_f5,v_f6,v_f7,v_f8,cost_view,defult_form,view_user2,inv_s_kind,h_aten,l01,m01,tar,rep03,rep04,am_raseed,end_prog,cash,v_image,ent_open,ent_add,ent_edit,ent_dell,ent_tas)" & _
                  "values (@U_username,@U_pasward,@stop,@defult_box_name,@defult_Branch_Name,@u_email,@u_mobile,@u_level,@a01,@a02,@a03,@a04,@a05,@a06,@a07,@a08,@a09,@b01,@b02,@b03,@b04,@b05,@b06,@b07,@b08,@b09,@c01,@c02,@c03,@c04,@c05,@d01,@d11,@d12,@d13,@d21,@d22,@d23,@d31,@d32,@d33,@d41,@d51,@f01,@f11,@f21,@f31,@g01,@g02,@g03,@g04,@h01,@i01,@k01,@j01,@j02,@j03,@j04,@s01,@s02,@s03,@s04,@s05,@s06,@s07,@s08,@s09,@s10,@s11,@s12,@s13,@s14,@s15,@s16,@s17,@s18,@s19,@s20,@s21,@s22,@s23,@s24,@s25,@s26,@s27,@s28,@s29,@s30,@s31,@s32,@reph_view,@par_printer,@invoice_printer,@invoice_printer_2,@else_printer,@p_v,@chk1,@chk2,@chk3,@chk4,@chk5,@chk6,@chk7,@chk8,@print_count,@v_f_hala,@tax_view,@tax_view_a,@v_f1,@v_f2,@v_f3,@v_f4,@v_f5,@v_f6,@v_f7,@v_f8,@cost_view,@defult_form,@view_user2,@inv_s_kind,@h_aten,@l01,@m01,@tar,@rep03,@rep04,@am_raseed,@end_prog,@cash,@v_image,@ent_open,@ent_add,@ent_edit,@ent_dell,@ent_tas)"

                Dim CMD As New SqlCommand(qu, mod_main.Conn)

                mod_main.Conn.Open()

                CMD.Parameters.Add("@U_username", SqlDbType.NVarChar).Value = U_username.Text
                CMD.Parameters.Add("@U_pasward", SqlDbType.NVarChar).Value = U_pasward.Text
                CMD.Parameters.Add("@stop", SqlDbType.Bit).Value = stop1.Checked
                CMD.Parameters.Add("@defult_box_name", SqlDbType.NVarChar).Value = default_box.Text
                CMD.Parameters.Add("@defult_Branch_Name", SqlDbType.NVarChar).Value = defult_store_Name.Text
                CMD.Parameters.Add("@u_email", SqlDbType.NVarChar).Value = u_email.Text
                CMD.Parameters.Add("@u_mobile", SqlDbType.NVarChar).Value = u_mobile.Text
                CMD.Parameters.Add("@u_level", SqlDbType.NVarChar).Value = u_level.Text

                CMD.Parameters.Add("@a01", SqlDbType.Bit).Value = a01.Checked
                CMD.Parameters.Add("@a02", SqlDbType.Bit).Value = a02.Checked
                CMD.Parameters.Add("@a03", SqlDbType.Bit).Value = a03.Checked
                CMD.Parameters.Add("@a04", SqlDbType.Bit).Value = a04.Checked
                CMD.Parameters.Add("@a05", SqlDbType.Bit).Value = a05.Checked
                CMD.Parameters.Add("@a06", SqlDbType.Bit).Value = a06.Checked
                CMD.Parameters.Add("@a07", SqlDbType.Bit).Value = a07.Checked
                CMD.Parameters.Add("@a08", SqlDbType.Bit).Value = a08.Checked
                CMD.Parameters.Add("@a09", SqlDbType.Bit).Value = a09.Checked
                CMD.Parameters.Add("@b01", SqlDbType.Bit).Value = b01.Checked
                CMD.Parameters.Add("@b02", SqlDbType.Bit).Value = b02.Checked
                CMD.Parameters.Add("@b03", SqlDbType.Bit).Value = b03.Checked
                CMD.Parameters.Add("@b04", SqlDbType.Bit).Value = b04.Checked
                CMD.Parameters.Add("@b05", SqlDbType.Bit).Value = b05.Checked
                CMD.Parameters.Add("@b06", SqlDbType.Bit).Value = b06.Checked
                CMD.Parameters.Add("@b07", SqlDbType.Bit).Value = b07.Checked
                CMD.Parameters.Add("@b08", SqlDbType.Bit).Value = b08.Checked
                CMD.Parameters.Add("@b09", SqlDbType.Bit).Value = b09.Checked
                CMD.Parameters.Add("@c01", SqlDbType.Bit).Value = c01.Checked
                CMD.Parameters.Add("@c02", SqlDbType.Bit).Value = c02.Checked
                CMD.Parameters.Add("@c03", SqlDbType.Bit).Value = c03.Checked
                CMD.Parameters.Add("@c04", SqlDbType.Bit).Value = c04.Checked
                CMD.Parameters.Add("@c05", SqlDbType.Bit).Value = c05.Checked

                CMD.Parameters.Add("@s01", SqlDbType.Bit).Value = s01.Checked
                CMD.Parameters.Add("@s02", SqlDbType.Bit).Value = s02.Checked
                CMD.Parameters.Add("@s03", SqlDbType.Bit).Value = s03.Checked
                CMD.Parameters.Add("@s04", SqlDbType.Bit).Value = s04.Checked
                CMD.Parameters.Add("@s05", SqlDbType.Bit).Value = s05.Checked
                CMD.Parameters.Add("@s06", SqlDbType.Bit).Value = s06.Checked
                CMD.Parameters.Add("@s07", SqlDbType.Bit).Value = s07.Checked
                CMD.Parameters.Add("@s08", SqlDbType.Bit).Value = s08.Checked
                CMD.Parameters.Add("@s09", SqlDbType.Bit).Value = s09.Checked
                CMD.Parameters.Add("@s10", SqlDbType.Bit).Value = s10.Checked
                CMD.Parameters.Add("@s11", SqlDbType.Bit).Value = s11.Checked
                CMD.Parameters.Add("@s12", SqlDbType.Bit).Value = s12.Checked
                CMD.Parameters.Add("@s13", SqlDbType.Bit).Value = s13.Checked
                CMD.Parameters.Add("@s14", SqlDbType.Bit).Value = s14.Checked
                CMD.Parameters.Add("@s15", SqlDbType.Bit).Value = s15.Checked
                CMD.Parameters.Add("@s16", SqlDbType.Bit).Value = s16.Checked
                CMD.Parameters.Add("@s17", SqlDbType.Bit).Value = s17.Checked
                CMD.Parameters.Add("@s18", SqlDbType.Bit).Value = s18.Checked
                CMD.Parameters.Add("@s19", SqlDbType.Bit).Value = s19.Checked
                CMD.Parameters.Add("@s20", SqlDbType.Bit).Value = s20.Checked
                CMD.Parameters.Add("@s21", SqlDbType.Bit).Value = s21.Checked
                CMD.Parameters.Add("@s22", SqlDbType.Bit).Value = s22.Checked
                CMD.Parameters.Add("@s23", SqlDbType.Bit).Value = s23.Checked
                CMD.Parameters.Add("@s24", SqlDbType.Bit).Value = s24.Checked
                CMD.Parameters.Add("@s25", SqlDbType.Bit).Value = s25.Checked
                CMD.Parameters.Add("@s26", SqlDbType.Bit).Value = s26.Checked
                CMD.Parameters.Add("@s27", SqlDbType.Bit).Value = s27.Checked
                CMD.Parameters.Add("@s28", SqlDbType.Bit).Value = s28.Checked
                CMD.Parameters.Add("@s29", SqlDbType.Bit).Value = s29.Checked
                CMD.Parameters.Add("@s30", SqlDbType.Bit).Value = s30.Checked
                CMD.Parameters.Add("@s31", SqlDbType.Bit).Value = s31.Checked
                CMD.Parameters.Add("@s32", SqlDbType.Bit).Value = s32.Checked
                CMD.Parameters.Add("@d01", SqlDbType.Bit).Value = d01.Checked
                CMD.Parameters.Add("@d11", SqlDbType.Bit).Value = d11.Checked
                CMD.Parameters.Add("@d12", SqlDbType.Bit).Value = d12.Checked
                CMD.Parameters.Add("@d13", SqlDbType.Bit).Value = d13.Checked
                CMD.Parameters.Add("@d21", SqlDbType.Bit).Value = d21.Checked
                CMD.Parameters.Add("@d22", SqlDbType.Bit).Value = d22.Checked
                CMD.Parameters.Add("@d23", SqlDbType.Bit).Value = d23.Checked

                CMD.Parameters.Add("@d31", SqlDbType.Bit).Value = d31.Checked
                CMD.Parameters.Add("@d32", SqlDbType.Bit).Value = d32.Checked


                CMD.Parameters.Add("@d33", SqlDbType.Bit).Value = d33.Checked
                CMD.Parameters.Add("@d41", SqlDbType.Bit).Value = d41.Checked
                CMD.Parameters.Add("@d51", SqlDbType.Bit).Value = d51.Checked

                CMD.Parameters.Add("@f01", SqlDbType.Bit).Value = f01.Checked
                CMD.Parameters.Add("@f11", SqlDbType.Bit).Value = f11.Checked
                CMD.Parameters.Add("@f21", SqlDbType.Bit).Value = f21.Checked
                CMD.Parameters.Add("@f31", SqlDbType.Bit).Value = f31.Checked
                CMD.Parameters.Add("@g01", SqlDbType.Bit).Value = g01.Checked
                CMD.Parameters.Add("@g02", SqlDbType.Bit).Value = g02.Checked
                CMD.Parameters.Add("@g03", SqlDbType.Bit).Value = g03.Checked
                CMD.Parameters.Add("@g04", SqlDbType.Bit).Value = g04.Checked
                CMD.Parameters.Add("@j01", SqlDbType.Bit).Value = j01.Checked
                CMD.Parameters.Add("@j02", SqlDbType.Bit).Value = j02.Checked
                CMD.Parameters.Add("@j03", SqlDbType.Bit).Value = j03.Checked
                CMD.Parameters.Add("@j04", SqlDbType.Bit).Value = j04.Checked
                CMD.Parameters.Add("@h01", SqlDbType.Bit).Value = h01.Checked
                CMD.Parameters.Add("@i01", SqlDbType.Bit).Value = i01.Checked
                CMD.Parameters.Add("@k01", SqlDbType.Bit).Value = k01.Checked
                CMD.Parameters.Add("@l01", SqlDbType.Bit).Value = False
                CMD.Parameters.Add("@m01", SqlDbType.Bit).Value = False
                CMD.Parameters.Add("@reph_view", SqlDbType.Bit).Value = reph_view.Checked
                CMD.Parameters.Add("@cost_view", SqlDbType.Bit).Value = cost_view.Checked
                CMD.Parameters.Add("@par_printer", SqlDbType.NVarChar).Value = ""
                CMD.Parameters.Add("@invoice_printer", SqlDbType.NVarChar).Value = ""
                CMD.Parameters.Add("@invoice_printer_2", SqlDbType.NVarChar).Value = ""
                CMD.Parameters.Add("@else_printer", SqlDbType.NVarChar).Value = ""
                CMD.Parameters.Add("@p_v", SqlDbType.Bit).Value = False
                CMD.Parameters.Add("@chk1", SqlDbType.Bit).Value = False
                CMD.Parameters.Add("@chk2", SqlDbType.Bit).Value = False
                CMD.Parameters.Add("@chk3", SqlDbType.Bit).Value = False
                CMD.Parameters.Add("@chk4", SqlDbType.NVarChar).Value = "1"
                CMD.Parameters.Add("@chk5", SqlDbType.Bit).Value = False
                CMD.Parameters.Add("@chk6", SqlDbType.Bit).Value = False
                CMD.Parameters.Add("@chk7", SqlDbType.Bit).Value = False
                CMD.Parameters.Add("@chk8", SqlDbType.Bit).Value = False
                CMD.Parameters.Add("@print_count", SqlDbType.Int).Value = 1
                CMD.Parameters.Add("@v_f_hala", SqlDbType.Bit).Value = False
                CMD.Parameters.Add("@tax_view", SqlDbType.Bit).Value = False
                CMD.Parameters.Add("@tax_view_a", SqlDbType.Bit).Value = False
                CMD.Parameters.Add("@v_f1", SqlDbType.Bit).Value = False
                CMD.Parameters.Add("@v_f2", SqlDbType.Bit).Value = False
                CMD.Parameters.Add("@v_f3", SqlDbType.Bit).Value = False
                CMD.Parameters.Add("@v_f4", SqlDbType.Bit).Value = False
                CMD.Parameters.Add("@v_f5", SqlDbType.Bit).Value = False
                CMD.Parameters.Add("@v_f6", SqlDbType.Bit).Value = False
                CMD.Parameters.Add("@v_f7", SqlDbType.Bit).Value = False
                CMD.Parameters.Add("@v_f8", SqlDbType.Bit).Value = False
                CMD.Parameters.Add("@view_user2", SqlDbType.Bit).Value = view_user2.Checked
                CMD.Parameters.Add("@h_aten", SqlDbType.Bit).Value = h_aten.Checked
                CMD.Parameters.Add("@tar", SqlDbType.Bit).Value = tar.Checked
                CMD.Parameters.Add("@rep03", SqlDbType.Bit).Value = rep03.Checked
                CMD.Parameters.Add("@rep04", SqlDbType.Bit).Value = rep04.Checked
                CMD.Parameters.Add("@defult_form", SqlDbType.NVarChar).Value = "بلا"
                CMD.Parameters.Add("@inv_s_kind", SqlDbType.NVarChar).Value = "فاتورة نطاق المملكة"
                CMD.Parameters.Add("@am_raseed", SqlDbType.Bit).Value = False
                CMD.Parameters.Add("@end_prog", SqlDbType.Bit).Value = False
                CMD.Parameters.Add("@cash", SqlDbType.Bit).Value = True
                CMD.Parameters.Add("@v_image", SqlDbType.Bit).Value = False

                CMD.Parameters.Add("@ent_open", SqlDbType.Bit).Value = ent_open.Checked
                CMD.Parameters.Add("@ent_add", SqlDbType.Bit).Value = ent_add.Checked
                CMD.Parameters.Add("@ent_edit", SqlDbType.Bit).Value = ent_edit.Checked
                CMD.Parameters.Add("@ent_dell", SqlDbType.Bit).Value = ent_dell.Checked
                CMD.Parameters.Add("@ent_tas", SqlDbType.Bit).Value = ent_tas.Checked

                Dim res As Integer = CMD.ExecuteNonQuery

                If (res) Then
                    mod_main.Conn.Close()
                    add_yr()
                    msgbox_f0("تم الحفظ  بنجاح ")

                    hala.Text = "edit"
                    Button17.Enabled = True
                End If
                mod_main.Conn.Close()
                Me.Close()
                Me.Dispose()
            Catch ex As Exception
                msgbox_f0("حدث خطأ غير معروف أثناء تخزين البيانات يرجى التدقيق والمحاوله مره أخرى ")
                mod_main.Conn.Close()
            End Try
        ElseIf hala.Text = "edit" Then
            Try
                Dim cmd As New SqlCommand
                cmd.Connection = mod_main.Conn
                cmd.CommandType = CommandType.Text
                cmd.CommandText = "UPDATE users SET U_pasward=@U_pasward,stop=@stop,defult_Branch_Name=@defult_Branch_Name,u_email=@u_email,defult_box_name=@defult_box_name,u_mobile=@u_mobile,u_level=@u_level," & _
                  "a01=@a01,a02=@a02,a03=@a03,a04=@a04,a05=@a05,a06=@a06,a07=@a07,a08=@a08,a09=@a09,b01=@b01,b02=@b02,b03=@b03,b04=@b04,b05=@b05,b06=@b06,b07=@b07,b08=@b08,b09=@b09,c01=@c01,c02=@c02,c03=@c03,c04=@c04,c05=@c05," & _
                  "s01=@s01,s02=@s02,s03=@s03,s04=@s04,s05=@s05,s06=@s06,s07=@s07,s08=@s08,s09=@s09,s10=@s10,s11=@s11,s12=@s12,s13=@s13,s14=@s14,s15=@s15,s16=@s16,s17=@s17,s18=@s18,s19=@s19,s20=@s20,s21=@s21,s22=@s22,s23=@s23,s24=@s24,s25=@s25,s26=@s26,s27=@s27,s28=@s28,s29=@s29,s30=@s30,s31=@s31,s32=@s32," & _
                  "d01=@d01,d11=@d11,d12=@d12,d13=@d13, d21=@d21,d22=@d22,d23=@d23,d31=@d31,d32=@d32,d33=@d33,d41=@d41,d51=@d51,f01=@f01,f11=@f11,f21=@f21,f31=@f31,a81=@a81,reph_view=@reph_view,g01=@g01,g02=@g02,g03=@g03,g04=@g04,j01=@j01,j02=@j02,j03=@j03,j04=@j04,cost_view=@cost_view,h01=@h01,i01=@i01,k01=@k01,tar=@tar,rep03=@rep03,rep04=@rep04,view_user2=@view_user2,h_aten=@h_aten,ent_open=@ent_open,ent_add=@ent_add,ent_edit=@ent_edit,ent_dell=@ent_dell,ent_tas=@ent_tas" & _
                  " WHERE U_username=@U_username"
                cmd.Parameters.Add("@U_pasward", SqlDbType.NVarChar).Value = U_pasward.Text
                cmd.Parameters.Add("@stop", SqlDbType.Bit).Value = stop1.Checked
                cmd.Parameters.Add("@defult_Branch_Name", SqlDbType.NVarChar).Value = defult_store_Name.Text
                cmd.Parameters.Add("@u_email", SqlDbType.NVarChar).Value = u_email.Text
                cmd.Parameters.Add("@defult_box_name", SqlDbType.NVarChar).Value = default_box.Text
                cmd.Parameters.Add("@u_mobile", SqlDbType.NVarChar).Value = u_mobile.Text
                cmd.Parameters.Add("@u_level", SqlDbType.NVarChar).Value = u_level.Text
                cmd.Parameters.Add("@a01", SqlDbType.Bit).Value = a01.Checked
                cmd.Parameters.Add("@a02", SqlDbType.Bit).Value = a02.Checked
                cmd.Parameters.Add("@a03", SqlDbType.Bit).Value = a03.Checked
                cmd.Parameters.Add("@a04", SqlDbType.Bit).Value = a04.Checked
                cmd.Parameters.Add("@a05", SqlDbType.Bit).Value = a05.Checked
                cmd.Parameters.Add("@a06", SqlDbType.Bit).Value = a06.Checked
                cmd.Parameters.Add("@a07", SqlDbType.Bit).Value = a07.Checked
                cmd.Parameters.Add("@a08", SqlDbType.Bit).Value = a08.Checked
                cmd.Parameters.Add("@a09", SqlDbType.Bit).Value = a09.Checked
                cmd.Parameters.Add("@b01", SqlDbType.Bit).Value = b01.Checked
                cmd.Parameters.Add("@b02", SqlDbType.Bit).Value = b02.Checked
                cmd.Parameters.Add("@b03", SqlDbType.Bit).Value = b03.Checked
                cmd.Parameters.Add("@b04", SqlDbType.Bit).Value = b04.Checked
                cmd.Parameters.Add("@b05", SqlDbType.Bit).Value = b05.Checked
                cmd.Parameters.Add("@b06", SqlDbType.Bit).Value = b06.Checked
                cmd.Parameters.Add("@b07", SqlDbType.Bit).Value = b07.Checked
                cmd.Parameters.Add("@b08", SqlDbType.Bit).Value = b08.Checked
                cmd.Parameters.Add("@b09", SqlDbType.Bit).Value = b09.Checked
                cmd.Parameters.Add("@c01", SqlDbType.Bit).Value = c01.Checked
                cmd.Parameters.Add("@c02", SqlDbType.Bit).Value = c02.Checked
                cmd.Parameters.Add("@c03", SqlDbType.Bit).Value = c03.Checked
                cmd.Parameters.Add("@c04", SqlDbType.Bit).Value = c04.Checked
                cmd.Parameters.Add("@c05", SqlDbType.Bit).Value = c05.Checked
                cmd.Parameters.Add("@s01", SqlDbType.Bit).Value = s01.Checked
                cmd.Parameters.Add("@s02", SqlDbType.Bit).Value = s02.Checked
                cmd.Parameters.Add("@s03", SqlDbType.Bit).Value = s03.Checked
                cmd.Parameters.Add("@s04", SqlDbType.Bit).Value = s04.Checked
                cmd.Parameters.Add("@s05", SqlDbType.Bit).Value = s05.Checked
                cmd.Parameters.Add("@s06", SqlDbType.Bit).Value = s06.Checked
                cmd.Parameters.Add("@s07", SqlDbType.Bit).Value = s07.Checked
                cmd.Parameters.Add("@s08", SqlDbType.Bit).Value = s08.Checked
                cmd.Parameters.Add("@s09", SqlDbType.Bit).Value = s09.Checked
                cmd.Parameters.Add("@s10", SqlDbType.Bit).Value = s10.Checked
                cmd.Parameters.Add("@s11", SqlDbType.Bit).Value = s11.Checked
                cmd.Parameters.Add("@s12", SqlDbType.Bit).Value = s12.Checked
                cmd.Parameters.Add("@s13", SqlDbType.Bit).Value = s13.Checked
                cmd.Parameters.Add("@s14", SqlDbType.Bit).Value = s14.Checked
                cmd.Parameters.Add("@s15", SqlDbType.Bit).Value = s15.Checked
                cmd.Parameters.Add("@s16", SqlDbType.Bit).Value = s16.Checked
                cmd.Parameters.Add("@s17", SqlDbType.Bit).Value = s17.Checked
                cmd.Parameters.Add("@s18", SqlDbType.Bit).Value = s18.Checked
                cmd.Parameters.Add("@s19", SqlDbType.Bit).Value = s19.Checked
                cmd.Parameters.Add("@s20", SqlDbType.Bit).Value = s20.Checked
                cmd.Parameters.Add("@s21", SqlDbType.Bit).Value = s21.Checked
                cmd.Parameters.Add("@s22", SqlDbType.Bit).Value = s22.Checked
                cmd.Parameters.Add("@s23", SqlDbType.Bit).Value = s23.Checked
                cmd.Parameters.Add("@s24", SqlDbType.Bit).Value = s24.Checked
                cmd.Parameters.Add("@s25", SqlDbType.Bit).Value = s25.Checked
                cmd.Parameters.Add("@s26", SqlDbType.Bit).Value = s26.Checked
                cmd.Parameters.Add("@s27", SqlDbType.Bit).Value = s27.Checked
                cmd.Parameters.Add("@s28", SqlDbType.Bit).Value = s28.Checked
                cmd.Parameters.Add("@s29", SqlDbType.Bit).Value = s29.Checked
                cmd.Parameters.Add("@s30", SqlDbType.Bit).Value = s30.Checked
                cmd.Parameters.Add("@s31", SqlDbType.Bit).Value = s31.Checked
                cmd.Parameters.Add("@s32", SqlDbType.Bit).Value = s32.Checked
                cmd.Parameters.Add("@d01", SqlDbType.Bit).Value = d01.Checked
                cmd.Parameters.Add("@d11", SqlDbType.Bit).Value = d11.Checked
                cmd.Parameters.Add("@d12", SqlDbType.Bit).Value = d12.Checked
                cmd.Parameters.Add("@d13", SqlDbType.Bit).Value = d13.Checked
                cmd.Parameters.Add("@d21", SqlDbType.Bit).Value = d21.Checked
                cmd.Parameters.Add("@d22", SqlDbType.Bit).Value = d22.Checked
                cmd.Parameters.Add("@d23", SqlDbType.Bit).Value = d23.Checked
                cmd.Parameters.Add("@d31", SqlDbType.Bit).Value = d31.Checked
                cmd.Parameters.Add("@d32", SqlDbType.Bit).Value = d32.Checked
                cmd.Parameters.Add("@d33", SqlDbType.Bit).Value = d33.Checked
                cmd.Parameters.Add("@d41", SqlDbType.Bit).Value = d41.Checked
                cmd.Parameters.Add("@d51", SqlDbType.Bit).Value = d51.Checked
                cmd.Parameters.Add("@f01", SqlDbType.Bit).Value = f01.Checked
                cmd.Parameters.Add("@f11", SqlDbType.Bit).Value = f11.Checked
                cmd.Parameters.Add("@f21", SqlDbType.Bit).Value = f21.Checked
                cmd.Parameters.Add("@f31", SqlDbType.Bit).Value = f31.Checked
                cmd.Parameters.Add("@a81", SqlDbType.Bit).Value = a09.Checked
                cmd.Parameters.Add("@reph_view", SqlDbType.Bit).Value = reph_view.Checked
                cmd.Parameters.Add("@g01", SqlDbType.Bit).Value = g01.Checked
                cmd.Parameters.Add("@g02", SqlDbType.Bit).Value = g02.Checked
                cmd.Parameters.Add("@g03", SqlDbType.Bit).Value = g03.Checked
                cmd.Parameters.Add("@g04", SqlDbType.Bit).Value = g04.Checked
                cmd.Parameters.Add("@j01", SqlDbType.Bit).Value = j01.Checked
                cmd.Parameters.Add("@j02", SqlDbType.Bit).Value = j02.Checked
                cmd.Parameters.Add("@j03", SqlDbType.Bit).Value = j03.Checked
                cmd.Parameters.Add("@j04", SqlDbType.Bit).Value = j04.Checked
                cmd.Parameters.Add("@cost_view", SqlDbType.Bit).Value = cost_view.Checked
                cmd.Parameters.Add("@h01", SqlDbType.Bit).Value = h01.Checked
                cmd.Parameters.Add("@i01", SqlDbType.Bit).Value = i01.Checked
                cmd.Parameters.Add("@k01", SqlDbType.Bit).Value = k01.Checked
                cmd.Parameters.Add("@tar", SqlDbType.Bit).Value = tar.Checked
                cmd.Parameters.Add("@rep03", SqlDbType.Bit).Value = rep03.Checked
                cmd.Parameters.Add("@rep04", SqlDbType.Bit).Value = rep04.Checked
                cmd.Parameters.Add("@view_user2", SqlDbType.Bit).Value = view_user2.Checked
                cmd.Parameters.Add("@h_aten", SqlDbType.Bit).Value = h_aten.Checked
                cmd.Parameters.Add("@ent_open", SqlDbType.Bit).Value = ent_open.Checked
                cmd.Parameters.Add("@ent_add", SqlDbType.Bit).Value = ent_add.Checked
                cmd.Parameters.Add("@ent_edit", SqlDbType.Bit).Value = ent_edit.Checked
                cmd.Parameters.Add("@ent_dell", SqlDbType.Bit).Value = ent_dell.Checked
                cmd.Parameters.Add("@ent_tas", SqlDbType.Bit).Value = ent_tas.Checked
                cmd.Parameters.Add("@U_username", SqlDbType.NVarChar).Value = U_username.Text
                mod_main.Conn.Open()
                Dim res2 As Integer = cmd.ExecuteNonQuery
                If (res2) Then
                    mod_main.Conn.Close()
                    clean_yr()
                    add_yr()
                    msgbox_f0("تم التعديل على المستخدم بنجاح  ")
                Else
                    msgbox_f0("حدث خطأ غير معروف أثناء تخزين البيانات يرجى التدقيق والمحاوله مره أخرى ")
                End If
                mod_main.Conn.Close()
            Catch ex As Exception
                msgbox_f0("حدث خطأ غير معروف أثناء تخزين البيانات يرجى التدقيق والمحاوله مره أخرى ")
                mod_main.Conn.Close()
            End Try
        End If
        If U_username.Text = My.Settings.user_in Then
            My.Settings.default_box = default_box.Text
            My.Settings.Save()
        End If
    End Sub
End Class
