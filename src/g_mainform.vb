' The application's main MDI window. Its load handler parents the startup child forms and reads
' and decrypts a connection string from conn.txt. When that string contains ".net", it compares a
' local version file with text fetched over HTTP and opens a hawel form if the two differ. Each
' guarded menu handler follows one pattern: when u_level equals "مستخدم" and the matching
' permission flag (u_a01, u_b01 and so on) is False, it shows a refusal through msgbox_f0 and
' exits; otherwise it opens a child form. Some handlers re-read conn.txt to block a feature in the
' ".net" case, and the exit handler can run a backup before ending the process.
Imports System.Data.SqlClient
Imports System.IO
Partial Public Class g_mainform
    Inherits System.Windows.Forms.Form
#Region "Declarations"
    Private Sub ShowNewForm(ByVal sender As Object, ByVal e As EventArgs)
        tree_acounts.MdiParent = Me
        tree_acounts.Show()
    End Sub
    Private Sub OpenFile(ByVal sender As Object, ByVal e As EventArgs)
        Dim OpenFileDialog1 As New OpenFileDialog()
        OpenFileDialog1.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
        OpenFileDialog1.Filter = "Text Files (*.txt)|*.txt|All Files (*.*)|*.*"

        If OpenFileDialog1.ShowDialog(Me) = System.Windows.Forms.DialogResult.OK Then
            Dim FileName As String = OpenFileDialog1.FileName
        End If
    End Sub

    Private Sub SaveAsToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs)
        Dim SaveFileDialog1 As New SaveFileDialog()
        SaveFileDialog1.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
        SaveFileDialog1.Filter = "Text Files (*.txt)|*.txt|All Files (*.*)|*.*"

        If SaveFileDialog1.ShowDialog(Me) = System.Windows.Forms.DialogResult.OK Then
            Dim FileName As String = SaveFileDialog1.FileName
        End If
    End Sub
#End Region
    Private Sub mainform_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' XTab1 is only parented here and not shown, while contorolform is parented and shown at
        ' once.
        XTab1.MdiParent = Me
        contorolform.MdiParent = Me : contorolform.Show()
        ' The file is decoded as windows-1256 and every CRLF pair is removed before decryption, so
        ' a value split across lines is joined into one string. A missing or unreadable conn.txt
        ' throws here, and nothing in this handler catches it.
        Dim connstring As String = DecryptConnection(System.IO.File.ReadAllText(Application.StartupPath & "\conn.txt", System.Text.Encoding.GetEncoding("windows-1256")).Replace(vbCrLf, ""))
        ' The remote version check runs only when the decrypted string contains ".net". Any other
        ' connection string skips the network call entirely.
        If connstring.Contains(".net") Then
            Dim cVer = System.IO.File.ReadAllText(Application.StartupPath & "\ver.txt", System.Text.Encoding.GetEncoding("windows-1256")).Replace(vbCrLf, "")
            Dim oVer As String
            Dim theURL As String = "http://www.vendor.example/app/ver.txt"

            Dim aWebClient As New Net.WebClient
            ' OpenRead blocks the load until the response starts to arrive. A network failure
            ' propagates out of the handler as an exception.
            Dim aStreamReader As New IO.StreamReader(aWebClient.OpenRead(theURL))
            oVer = aStreamReader.ReadToEnd

            ' This is an exact, case-sensitive comparison of the whole texts. Any difference, not
            ' only a newer remote value, shows the prompt. For example, local "5" against remote
            ' "4" still opens hawel.
            If cVer <> oVer Then
                msgbox_f0("يوجد إصدار أحدث على الموقع وتم تحديث قاعدة البيانات .. يفضل التحديث لأخر إصدار" & vbCrLf &
                          "سيتم نقلك إلى شاشة التحديثات")
                ' A fresh hawel instance is created on each mismatch and hosted inside this
                ' window.
                Dim form As New hawel
                form.MdiParent = Me
                form.Show()
            End If
        End If
    End Sub

    Private Sub mainform_FormClosed(sender As System.Object, e As System.Windows.Forms.FormClosedEventArgs)


    End Sub

    Private Sub إعدادالبرنامجToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles إعدادالبرنامجToolStripMenuItem.Click
        ' Only the "مستخدم" level is restricted. Any other u_level value passes whatever the flag
        ' holds, and a user at that level passes only when u_a01 is True.
        If u_level = "مستخدم" And u_a01 = False Then
            msgbox_f0("عفوا يا سيد : " & My.Settings.user_in & "  ليس لديك صلاحية")
            Exit Sub
        End If
        ' props is a default form instance, so repeated clicks reuse and re-show the same window.
        props.MdiParent = Me : props.Show()
    End Sub

    Private Sub البضاعةالأصنافToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles البضاعةالأصنافToolStripMenuItem.Click
        If u_level = "مستخدم" And u_b01 = False Then
            msgbox_f0("عفوا يا سيد : " & My.Settings.user_in & "  ليس لديك صلاحية")
            Exit Sub
        End If
        ' A new instance is created per click, so each click opens another all_kinds window. This
        ' differs from the reused default instances such as props.
        Dim form As New all_kinds
        form.MdiParent = Me
        form.Show()
    End Sub
    Private Sub الحساباتToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles الحساباتToolStripMenuItem.Click
        If u_level = "مستخدم" And u_c01 = False Then
            msgbox_f0("عفوا يا سيد : " & My.Settings.user_in & "  ليس لديك صلاحية")
            Exit Sub
        End If
        Dim form As New all_acounts
        form.MdiParent = Me
        form.Show()
    End Sub

    Private Sub تصميمملصقاتالباركودللاصنافToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles تصميمملصقاتالباركودللاصنافToolStripMenuItem.Click
        If u_level = "مستخدم" And u_a06 = False Then
            msgbox_f0("عفوا يا سيد : " & My.Settings.user_in & "  ليس لديك صلاحية")
            Exit Sub
        End If
        ' No MdiParent is assigned to barcode_disin here, unlike props and the other MDI children.
        barcode_disin.Show()
    End Sub

    Private Sub تسجيلخروجToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles تسجيلخروجToolStripMenuItem.Click
        ' pass is shown modally, so this handler does not continue until that dialog closes.
        pass.ShowDialog()
    End Sub

    Private Sub تعديلاسعارالبيعللأصنافToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles تعديلاسعارالبيعللأصنافToolStripMenuItem.Click
        If u_level = "مستخدم" And u_b08 = False Then
            msgbox_f0("عفوا يا سيد : " & My.Settings.user_in & "  ليس لديك صلاحية")
            Exit Sub
        End If
        ' edit_salePrice gets a new instance but no MdiParent assignment, unlike all_kinds and
        ' all_acounts.
        Dim form As New edit_salePrice
        form.Show()
    End Sub

    Private Sub عملنسخةاحتياطيةToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        backup.ShowDialog()
    End Sub

    Private Sub المخزنالافتراضيوالصندوقالافتراضيToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        default_s_b.ShowDialog()
    End Sub

    Private Sub استرجاعنسخةاحتياطيةToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        restor.ShowDialog()
    End Sub
    Private Sub وظائفأخرىToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles وظائفأخرىToolStripMenuItem.Click
        If u_level = "مستخدم" And u_a08 = False Then
            msgbox_f0("عفوا يا سيد : " & My.Settings.user_in & "  ليس لديك صلاحية")
            Exit Sub
        End If
        ' This repeats the load handler's read of conn.txt, so a missing file throws here too. The
        ' ".net" case stops before tools is opened.
        Dim connstring As String = DecryptConnection(System.IO.File.ReadAllText(Application.StartupPath & "\conn.txt", System.Text.Encoding.GetEncoding("windows-1256")).Replace(vbCrLf, ""))
        If connstring.Contains(".net") Then
            msgbox_f0("عفوا يا سيد : " & My.Settings.user_in & " بعض الخصائص معطله في النسخة التجريبية")
            Exit Sub
        End If
        tools.MdiParent = Me
        tools.Show()
    End Sub

    Private Sub إنهاءالبرنامجToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles إنهاءالبرنامجToolStripMenuItem.Click
        ' The user's choice is read from msgbox_3.DialogResult after msgbox_30 returns. Yes runs
        ' the modal backup dialog and then End, No ends immediately, and Cancel leaves the
        ' application running.
        msgbox_30("هل تريد أخذ نسخة احتياطية قبل الخروج من البرنامج ")
        If msgbox_3.DialogResult = Windows.Forms.DialogResult.Yes Then
            ' End runs only after the modal backup dialog closes, so the backup finishes before
            ' the process terminates.
            backup.ShowDialog()
            End
        ElseIf msgbox_3.DialogResult = Windows.Forms.DialogResult.No Then
            End
        ElseIf msgbox_3.DialogResult = Windows.Forms.DialogResult.Cancel Then
        End If
    End Sub
    Private Sub تقريرالحركةاليوميةToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles تقريرالحركةاليوميةToolStripMenuItem.Click
        If u_level = "مستخدم" And u_f01 = False Then
            msgbox_f0("عفوا يا سيد : " & My.Settings.user_in & "  ليس لديك صلاحية")
            Exit Sub
        End If
        ' The form is shown before its fields are set, so reng and both date boxes are filled
        ' after any first-show logic it runs. All three values describe the current day only.
        day_movment.MdiParent = Me : day_movment.Show()
        day_movment.reng.Text = "اليوم"
        day_movment.date_from.Text = Date.Today
        day_movment.date_to.Text = Date.Today

    End Sub

    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub عرضشجرةالحساباتToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles عرضشجرةالحساباتToolStripMenuItem.Click
        If u_level = "مستخدم" And u_g01 = False Then
            msgbox_f0("عفوا يا سيد : " & My.Settings.user_in & "  ليس لديك صلاحية")
            Exit Sub
        End If
        tree_acounts.MdiParent = Me
        ' hala and hala2 select the view mode and its caption before the form is shown.
        tree_acounts.hala.Text = "view"
        tree_acounts.hala2.Text = "عرض حساب"
        tree_acounts.Show()
        ' PerformClick is called after Show because a Button raises Click from PerformClick only
        ' when it can be selected, which needs it to be visible.
        tree_acounts.Button6.PerformClick()
    End Sub

    Private Sub إضافةحسابجديدToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If u_level = "مستخدم" And u_g02 = False Then
            msgbox_f0("عفوا يا سيد : " & My.Settings.user_in & "  ليس لديك صلاحية")
            Exit Sub
        End If
        ' The "new" mode is set and new_record is called before Show, so the form opens already
        ' prepared for a new account. No MdiParent is assigned in this handler.
        tree_acounts.hala.Text = "new"
        tree_acounts.hala2.Text = "حساب جديد"
        tree_acounts.new_record()
        tree_acounts.Show()
    End Sub

    Private Sub مستوياتالحساباتToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles مستوياتالحساباتToolStripMenuItem.Click
        If u_level = "مستخدم" And u_h01 = False Then
            msgbox_f0("عفوا يا سيد : " & My.Settings.user_in & "  ليس لديك صلاحية")
            Exit Sub
        End If

        levels.Show()
    End Sub

    Private Sub حساباتالإيضاحاتToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles حساباتالإيضاحاتToolStripMenuItem.Click

    End Sub

    Private Sub قيوداليوميةالعامةToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles قيوداليوميةالعامةToolStripMenuItem.Click
        If u_level = "مستخدم" And u_j01 = False Then
            msgbox_f0("عفوا يا سيد : " & My.Settings.user_in & "  ليس لديك صلاحية")
            Exit Sub
        End If
        ' The range covers the whole current calendar year. For year Y, date_from becomes
        ' "01/01/Y" and date_to becomes "31/12/Y", in day/month order.
        all_gornal.MdiParent = Me : all_gornal.Show()
        all_gornal.reng.Text = "العام الحالي"
        all_gornal.date_from.Text = "01/01/" & Year(Date.Today)
        all_gornal.date_to.Text = "31/12/" & Year(Date.Today)
        all_gornal.Focus()
    End Sub

    Private Sub ToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem2.Click
        ' This handler checks the same flag, u_j01, as the journal entries item.
        If u_level = "مستخدم" And u_j01 = False Then
            msgbox_f0("عفوا يا سيد : " & My.Settings.user_in & "  ليس لديك صلاحية")
            Exit Sub
        End If
        kashf_h_ac.Show()
        ' The month is padded to two digits, so month 3 gives "01/03/Y". CDate then parses that
        ' text with the current culture before it is put back into the Text box.
        kashf_h_ac.from_date.Text = CDate("01" & "/" & Month(Date.Today).ToString.PadLeft(2, "0") & "/" & Year(Date.Today))
        kashf_h_ac.to_date.Text = Date.Today
        kashf_h_ac.report_kind.Text = "master"
    End Sub

    Private Sub ميزانمراجعةبالأرصدةToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ميزانمراجعةبالأرصدةToolStripMenuItem.Click
        If u_level = "مستخدم" And u_k01 = False Then
            msgbox_f0("عفوا يا سيد : " & My.Settings.user_in & "  ليس لديك صلاحية")
            Exit Sub
        End If
        ' The trial-balance form is blocked in the ".net" case, the same way as the tools item.
        Dim connstring As String = DecryptConnection(System.IO.File.ReadAllText(Application.StartupPath & "\conn.txt", System.Text.Encoding.GetEncoding("windows-1256")).Replace(vbCrLf, ""))
        If connstring.Contains(".net") Then
            msgbox_f0("عفوا يا سيد : " & My.Settings.user_in & " بعض الخصائص معطله في النسخة التجريبية")
            Exit Sub
        End If
        ' mezan is a default instance shown without an MdiParent assignment in this handler.
        mezan.Show()
    End Sub

End Class
