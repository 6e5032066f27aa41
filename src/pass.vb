Imports System.Data.SqlClient
''' <summary>
''' The log-in dialog: checks the user against users and, on success, loads the user's rights and
''' options, the year, the default store and cash box and the prop settings into GlobalVariables.
''' </summary>
Public Class pass
    ''' <summary>First row of a query with one parameter @p, Nothing when there is none.</summary>
    Private Shared Function row1(ByVal sql As String, ByVal p As Object) As DataRow
        Dim t As New DataTable
        Dim da As New SqlDataAdapter(sql, Conn)
        da.SelectCommand.Parameters.AddWithValue("@p", p)
        da.Fill(t)
        If t.Rows.Count = 0 Then Return Nothing
        Return t.Rows(0)
    End Function

    ''' <summary>Every column that has a field "u_" + its name in GlobalVariables (rights flags, options).</summary>
    Private Shared Sub set_u(ByVal r As DataRow)
        For Each c As DataColumn In r.Table.Columns
            Dim f = GetType(GlobalVariables).GetField("u_" & c.ColumnName)
            If f IsNot Nothing AndAlso Not IsDBNull(r(c)) Then
                f.SetValue(Nothing, If(f.FieldType Is GetType(Integer), CInt(Val(r(c).ToString)), Convert.ChangeType(r(c), f.FieldType)))
            End If
        Next
    End Sub

    ''' <summary>Default store: its name, stor_id and branch (also used by default_s_b).</summary>
    Public Shared Sub set_stor(ByVal stor_name As String)
        My.Settings.default_stor = stor_name
        Dim s = row1("SELECT * FROM stors WHERE stor_name=@p", stor_name)
        If s Is Nothing Then Exit Sub
        My.Settings.stor_id = s("stor_id").ToString
        My.Settings.default_sale = s("default_sale").ToString
        c_Branch_Id = CInt(s("stor_id"))
    End Sub

    ''' <summary>Default cash box: the account that cash sales and purchases go to.</summary>
    Public Shared Sub set_box(ByVal box_name As String)
        def_box = box_name
        My.Settings.default_box = box_name
        Dim b = row1("SELECT * FROM acounts WHERE ac_name=@p", box_name)
        If b Is Nothing Then Exit Sub
        nakd = b("ac_code").ToString
        nakd_t = b("ac_name").ToString
        nakd_tax = CBool(b("tax"))
        nakd_purch = nakd
        nakd_purch_t = nakd_t
        nakd_purch_tax = nakd_tax
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        If String.IsNullOrEmpty(U_username.Text.Trim) Then
            msgbox_f0("يرجى إدخال اسم المستخدم")
            U_username.Focus()
            Exit Sub
        End If
        Try
            Dim r = row1("SELECT * FROM users WHERE U_username=@p", U_username.Text.Trim)
            If r Is Nothing Then
                msgbox_f0("اسم المستخدم غير موجود")
                Exit Sub
            End If
            If CBool(r("stop")) Then
                msgbox_f0("عفوا .. هذا المستخدم موقوف")
                Exit Sub
            End If
            If r("U_pasward").ToString <> U_pasward.Text Then
                msgbox_f0("كلمة المرور غير صحيحة")
                U_pasward.Focus()
                Exit Sub
            End If
            My.Settings.user_in = r("U_username").ToString
            set_u(r)
            u_level = r("u_level").ToString
            u_print_kind = r("inv_s_kind").ToString
            c_print = u_print_count
            view_user2 = r("view_user2") : reph_view = r("reph_view") : p_v_t = r("p_v")
            v_chk2 = r("chk2") : v_chk3 = r("chk3") : v_chk8 = r("chk8") : repet = r("chk1")
            tax_view0 = r("tax_view") : tax_view_a0 = r("tax_view_a")
            ard_kind = "ورقة كاملة a4" : purch_kind = ard_kind : re_purch_kind = ard_kind : re_sale_kind = ard_kind
            Dim y = row1("SELECT max(yr) AS yr FROM user_year WHERE U_username=@p", My.Settings.user_in)
            curnt_year = If(y Is Nothing OrElse IsDBNull(y("yr")), Year(Date.Today), CInt(y("yr")))
            set_stor(r("defult_Branch_Name").ToString)
            set_box(r("defult_box_name").ToString)
            Dim p = row1("SELECT TOP 1 * FROM prop WHERE @p=@p", 1)
            If p IsNot Nothing Then
                set_u(p)
                copmpany_a_t = p("copmpany_a").ToString : copmpany_e_t = p("copmpany_e").ToString
                eta_t = p("etA").ToString : ete_t = p("ete").ToString : taz_t = p("taz").ToString
                logopath = p("logo").ToString : tax_file0 = p("tax_file").ToString : tax_valu0 = p("tax_valu").ToString
                tax_ok0 = p("tax_ok") : p_rassed = p("rassed") : ent_p_cost = p("ent_cost").ToString
                v_hed_1_t = p("v_hed_1") : v_hed_2_t = p("v_hed_2") : v_hed_3_t = p("v_hed_3")
            End If
            My.Settings.Save()
        Catch ex As Exception
            Conn.Close()
            msgbox_f0(ex.Message)
            Exit Sub
        End Try
        g_mainform.c_user.Text = "المستخدم : " & My.Settings.user_in
        g_mainform.c_now.Text = " -- " & Date.Now
        g_mainform.c_branch.Text = " -- " & My.Settings.default_stor
        g_mainform.year_in.Text = curnt_year
        U_pasward.Text = ""
        Me.DialogResult = Windows.Forms.DialogResult.OK
        ' After a log-out the user's form opens once this dialog has closed; at the first log-in the
        ' main window opens it when it is shown.
        If g_mainform.Visible Then g_mainform.BeginInvoke(New MethodInvoker(AddressOf g_mainform.open_defult_form))
    End Sub
End Class
