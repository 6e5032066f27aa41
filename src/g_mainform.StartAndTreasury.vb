Imports System.IO
Imports System.Text

Partial Public Class g_mainform
    Inherits System.Windows.Forms.Form

    ''' <summary>The refusal of the menu handlers for a plain user without the flag.</summary>
    Private Function no_right(ByVal flag As Boolean) As Boolean
        If u_level = "مستخدم" And flag = False Then
            msgbox_f0("عفوا يا سيد : " & My.Settings.user_in & "  ليس لديك صلاحية")
            Return True
        End If
        Return False
    End Function

    ''' <summary>The trial copy's refusal (conn.txt holding ".net"), as the statements beside these items have it.</summary>
    Private Function is_trial() As Boolean
        Dim connText = DecryptConnection(File.ReadAllText(Application.StartupPath + "\conn.txt", Encoding.GetEncoding("windows-1256")).Replace(vbNewLine, ""))
        If connText.Contains(".net") Then
            msgbox_f0("عفوا يا سيد : " & My.Settings.user_in & " بعض الخصائص معطله في النسخة التجريبية")
            Return True
        End If
        Return False
    End Function

    ''' <summary>The signed-in user's start form (users.defult_form).</summary>
    Public Sub open_defult_form()
        If u_defult_form = "فاتورة المبيعات" Then
            فاتورةمبيعاتToolStripMenuItem.PerformClick()
        ElseIf u_defult_form = "نقطة بيع لمس" Then
            touch.MdiParent = Me
            touch.Show()
            touch.Focus()
        End If
    End Sub

    Private Sub g_mainform_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        open_defult_form()
    End Sub

    ''' <summary>The journal list of the current year, set to the entries of one entry kind.</summary>
    Private Sub gornal_list(ByVal gor_kind As String)
        Dim f As New all_gornal
        f.MdiParent = Me
        f.Show()
        f.Text = f.Text & " - " & gor_kind
        f.reng.Text = "العام الحالي"
        f.date_from.Text = "01/01/" & curnt_year
        f.date_to.Text = "31/12/" & curnt_year
        f.gor_kind0.Text = gor_kind
        f.Button9.PerformClick()
    End Sub

    ''' <summary>The sales or purchases list for the current year.</summary>
    Private Sub year_list(ByVal f As Form)
        f.MdiParent = Me
        f.Show()
        f.Controls.Find("reng", True)(0).Text = "العام الحالي"
        f.Controls.Find("date_from", True)(0).Text = "01/01/" & curnt_year
        f.Controls.Find("date_to", True)(0).Text = "31/12/" & curnt_year
    End Sub

    ''' <summary>The vouchers of one table (kabd, sarf, trans_to_box) for the current year, under a new voucher when entry is True.</summary>
    Private Sub sanad_list(ByVal tb As String, ByVal item As ToolStripMenuItem, ByVal entry As Boolean)
        Dim f As New sanad
        f.tb = tb
        f.Text = item.Text
        f.PanelS.Visible = entry
        year_list(f)
    End Sub

    Private Sub open_site()
        Try
            Process.Start("http://www.vendor.example")
        Catch ex As Exception
            msgbox_f0("http://www.vendor.example")
        End Try
    End Sub

    Private Sub رسائلالجوالToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles رسائلالجوالToolStripMenuItem.Click
        sendsms.MdiParent = Me
        sendsms.Show()
    End Sub

    Private Sub الخزينةToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles الخزينةToolStripMenuItem.Click
        If no_right(u_d01) Then Exit Sub
        kashf_h.MdiParent = Me
        kashf_h.Show()
        kashf_h.from_date.Text = New Date(Date.Today.Year, Date.Today.Month, 1)
        kashf_h.to_date.Text = Date.Today
        kashf_h.report_kind.Text = "master"
        kashf_h.ac_name0.Text = nakd_t
    End Sub

    Private Sub سندقبضToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles سندقبضToolStripMenuItem.Click
        If no_right(u_d11) Then Exit Sub
        sanad_list("kabd", سندقبضToolStripMenuItem, True)
    End Sub

    Private Sub سندصرفToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles سندصرفToolStripMenuItem.Click
        If no_right(u_d21) Then Exit Sub
        sanad_list("sarf", سندصرفToolStripMenuItem, True)
    End Sub

    Private Sub تحويلمنخزينةإلىأخرىToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles تحويلمنخزينةإلىأخرىToolStripMenuItem.Click
        If no_right(u_d31) Then Exit Sub
        sanad_list("trans_to_box", تحويلمنخزينةإلىأخرىToolStripMenuItem, True)
    End Sub

    Private Sub تحليلالمقبوضاتToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles تحليلالمقبوضاتToolStripMenuItem.Click
        If no_right(u_d51) Then Exit Sub
        sanad_list("kabd", تحليلالمقبوضاتToolStripMenuItem, False)
    End Sub

    Private Sub تحليلالمصروفاتToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles تحليلالمصروفاتToolStripMenuItem.Click
        If no_right(u_d41) Then Exit Sub
        sanad_list("sarf", تحليلالمصروفاتToolStripMenuItem, False)
    End Sub

    Private Sub تقريرتحليلالمبيعاتToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles تقريرتحليلالمبيعاتToolStripMenuItem.Click
        If no_right(u_f11) Then Exit Sub
        Dim f As New all_f_sale
        year_list(f)
        f.g_kind0.EditValue = "فواتير البيع"
    End Sub

    Private Sub تقريرتحليلالمشترياتToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles تقريرتحليلالمشترياتToolStripMenuItem.Click
        If no_right(u_f21) Then Exit Sub
        year_list(New all_f_purch)
    End Sub

    ''' <summary>The sales list shows each invoice's tax and the total tax of the period.</summary>
    Private Sub تحليلالضريبةوالإقرارالضريبيToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles تحليلالضريبةوالإقرارالضريبيToolStripMenuItem.Click
        If no_right(u_f31) Then Exit Sub
        Dim f As New all_f_sale
        year_list(f)
        f.g_kind0.EditValue = "فواتير البيع"
    End Sub

    Private Sub كشفمديونياتالعملاءToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles كشفمديونياتالعملاءToolStripMenuItem.Click
        If GlobalVariables.u_level = "مستخدم" And Not CBool(GlobalVariables.u_rep03) Then
            msgbox_f0("عفوا يا سيد : " & My.Settings.user_in & "  ليس لديك صلاحية")
            Exit Sub
        End If
        print_list3()
    End Sub

    Private Sub تسويةالجردToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles تسويةالجردToolStripMenuItem.Click
        If no_right(u_s30) Then Exit Sub
        tas.s_date.EditValue = System.DateTime.Today
        tas.s_time.EditValue = System.DateTime.Now
        tas.hala.Text = "new"
        tas.hala2.Text = "جديد"
        tas.MdiParent = Me
        tas.Show()
        tas.maxid_tas()
    End Sub

    Private Sub تهيئةالحساباتالإفتراضةللسنداتوالتكويدToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles تهيئةالحساباتالإفتراضةللسنداتوالتكويدToolStripMenuItem.Click, تهيئةالحساباتالإفتراضيةللقوائمالماليةوالختاميةToolStripMenuItem.Click
        If no_right(u_i01) Then Exit Sub
        Dim f As New all_edahat
        f.MdiParent = Me
        f.Show()
    End Sub

    Private Sub غنشاءالقيودالآليةللسنداتToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles غنشاءالقيودالآليةللسنداتToolStripMenuItem.Click
        If no_right(u_tar) Then Exit Sub
        Try
            msgbox_f0("تم ترحيل " & sanad.post_all() & " سند")
        Catch ex As Exception
            Conn.Close()
            msgbox_f0(ex.Message)
        End Try
        gornal_list("قيد مرحل من السندات")
    End Sub

    ''' <summary>Auditor's notes 1-5: boxes and expenses from the trial balance, sales and cost from the income statement, stock from the store report.</summary>
    Private Sub النقدبالصندوقولدىالبنوكToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles النقدبالصندوقولدىالبنوكToolStripMenuItem.Click, المصروفاتالعموميةوالإداريةToolStripMenuItem.Click, صافيالمبيعاتToolStripMenuItem.Click, تكلفةالمبيعاتToolStripMenuItem.Click, المخزونToolStripMenuItem.Click
        If no_right(u_k01) OrElse is_trial() Then Exit Sub
        If sender Is المخزونToolStripMenuItem Then
            تقريربضاعةمخزنToolStripMenuItem.PerformClick()
        ElseIf sender Is صافيالمبيعاتToolStripMenuItem Or sender Is تكلفةالمبيعاتToolStripMenuItem Then
            dakhl.Show()
        Else
            mezan.Show()
            mezan.s1.Text = If(sender Is النقدبالصندوقولدىالبنوكToolStripMenuItem, "صندوق", "مصروف")
            mezan.Button9.PerformClick()
        End If
    End Sub

    ''' <summary>Year-end closing: the closing stock count of the year, a gard of that kind.</summary>
    Private Sub معالجإغلاقالسنةالماليةوترحيلالأرصدةToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles معالجإغلاقالسنةالماليةوترحيلالأرصدةToolStripMenuItem.Click
        If no_right(u_k01) OrElse is_trial() Then Exit Sub
        gard.s_date.EditValue = System.DateTime.Today
        gard.s_time.EditValue = System.DateTime.Now
        gard.hala.Text = "new"
        gard.hala2.Text = "جديد"
        gard.MdiParent = Me
        gard.Show()
        gard.gard_kind.Text = "جرد إغلاق السنة المالية"
        maxid_gard()
    End Sub

    Private Sub الدعمالفنيعبرالإنترنتToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles الدعمالفنيعبرالإنترنتToolStripMenuItem.Click, دروستعليماستخدامالبرنامجToolStripMenuItem.Click, موقعالبرنامجToolStripMenuItem.Click
        open_site()
    End Sub

    Private Sub معلوماتالإتصالبناToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles معلوماتالإتصالبناToolStripMenuItem.Click
        msgbox_f0("موقع البرنامج على الإنترنت : http://www.vendor.example")
    End Sub

    Private Sub حولالبرنامجToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles حولالبرنامجToolStripMenuItem.Click
        Dim ver As String = ""
        If File.Exists(Application.StartupPath & "\ver.txt") Then ver = File.ReadAllText(Application.StartupPath & "\ver.txt", Encoding.GetEncoding("windows-1256")).Replace(vbCrLf, "")
        msgbox_f0(Me.Text & vbCrLf & "الإصدار : " & ver)
    End Sub
End Class
