' Menu handlers and helpers on the main MDI form open item, production-order and account-balance
' screens. Most handlers first check a permission flag in GlobalVariables for plain-level users,
' and otherwise show a refusal and return. The two print routines query safi_maden by branch,
' account kind and optionally year, fill a DataSet table named safi, bind it to a safi_maden
' report and preview it. Adding an item runs new_kinds, which resets the kinds form, takes the
' next code from maxid_kinds and sets that code's SQL strings before calling kinds.k_open. The
' closing handler offers a backup, then ends the process or cancels the close.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraReports.UI
Imports System.Data.SqlClient

Partial Public Class g_mainform
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Previews the balance report for accounts whose ac_kind equals the literal in this WHERE
    ''' clause. Any exception appears in full in a message box, and no report is shown.
    ''' </summary>
    Public Sub print_list2()
        Try

            Dim XtraReport3 As New safi_maden
            ' The logo is set only when the file at logopath exists, so a missing file leaves the
            ' picture empty rather than failing.
            If System.IO.File.Exists(GlobalVariables.logopath) = True Then
                XtraReport3.Pic.Image = LogoImage()
            End If
            XtraReport3.copmpany_a.Text = GlobalVariables.copmpany_a_t
            XtraReport3.copmpany_e.Text = GlobalVariables.copmpany_e_t
            XtraReport3.eta.Text = GlobalVariables.eta_t
            XtraReport3.ete.Text = GlobalVariables.ete_t
            XtraReport3.desc.Text = "كشف مستحقات الموردين"
            Dim YY As String = ""
            YY = "SELECT * from safi_maden "
            ' u_fasl is compared with the string "True". The @yr parameter is added under the same
            ' test below, so the clause and the parameter list stay in step.
            If GlobalVariables.u_fasl = "True" Then
                YY = YY & "where  Branch_Id=@branch and  yr=@yr and ac_kind = 'مورد'"
            Else
                YY = YY & "where  Branch_Id=@branch and ac_kind = 'مورد'"
            End If
            YY = YY & " ORDER BY  ac_code "
            Dim davsafi As SqlDataAdapter, DsSafi As New DataSet
            davsafi = New SqlDataAdapter(YY, Conn)
            ' Branch and year are passed as strings through CStr, not as their original types.
            davsafi.SelectCommand.Parameters.AddWithValue("@branch", CStr(GlobalVariables.c_Branch_Id))
            If GlobalVariables.u_fasl = "True" Then
                davsafi.SelectCommand.Parameters.AddWithValue("@yr", CStr(GlobalVariables.curnt_year))
            End If
            DsSafi.Clear()
            davsafi.Fill(DsSafi, "safi")
            ' DataMember must match the table name given to Fill, and every binding path below is
            ' prefixed with that same "safi".
            XtraReport3.DataAdapter = davsafi
            XtraReport3.DataMember = "safi"
            XtraReport3.DataSource = DsSafi

            Dim cb1 As New DevExpress.XtraReports.UI.XRBinding("Text", DsSafi, "safi.ac_code")
            XtraReport3.ac_code.DataBindings.Add(cb1)
            Dim cb2 As New DevExpress.XtraReports.UI.XRBinding("Text", DsSafi, "safi.ac_name")
            XtraReport3.ac_name.DataBindings.Add(cb2)
            Dim cb3 As New DevExpress.XtraReports.UI.XRBinding("Text", DsSafi, "safi.sms_mobile")
            XtraReport3.sms_mobile.DataBindings.Add(cb3)
            Dim cb4 As New DevExpress.XtraReports.UI.XRBinding("Text", DsSafi, "safi.ac_maden")
            XtraReport3.ac_maden.DataBindings.Add(cb4)
            Dim cb5 As New DevExpress.XtraReports.UI.XRBinding("Text", DsSafi, "safi.ac_dayen")
            XtraReport3.ac_dayen.DataBindings.Add(cb5)

            ' The rased column is bound to two controls, rased and raseds, so both show the same
            ' value.
            Dim cb6 As New DevExpress.XtraReports.UI.XRBinding("Text", DsSafi, "safi.rased")
            XtraReport3.rased.DataBindings.Add(cb6)
            Dim cb7 As New DevExpress.XtraReports.UI.XRBinding("Text", DsSafi, "safi.rased")
            XtraReport3.raseds.DataBindings.Add(cb7)
            XtraReport3.ShowPreview()

        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Repeats print_list2 step by step, with a different ac_kind literal and heading. A change to
    ''' one routine's query or bindings has to be copied to the other to keep the two reports alike.
    ''' </summary>
    Public Sub print_list3()
        Try

            Dim XtraReport3 As New safi_maden
            If System.IO.File.Exists(GlobalVariables.logopath) = True Then
                XtraReport3.Pic.Image = LogoImage()
            End If
            XtraReport3.copmpany_a.Text = GlobalVariables.copmpany_a_t
            XtraReport3.copmpany_e.Text = GlobalVariables.copmpany_e_t
            XtraReport3.eta.Text = GlobalVariables.eta_t
            XtraReport3.ete.Text = GlobalVariables.ete_t
            XtraReport3.desc.Text = "كشف مديونيات العملاء"
            Dim YY As String = ""
            YY = "SELECT * from safi_maden "
            If GlobalVariables.u_fasl = "True" Then
                YY = YY & "where  Branch_Id=@branch and  yr=@yr and ac_kind = 'عميل'"
            Else
                YY = YY & "where  Branch_Id=@branch and ac_kind = 'عميل'"
            End If
            YY = YY & " ORDER BY  ac_code "
            Dim davsafi As SqlDataAdapter, DsSafi As New DataSet
            davsafi = New SqlDataAdapter(YY, Conn)
            davsafi.SelectCommand.Parameters.AddWithValue("@branch", CStr(GlobalVariables.c_Branch_Id))
            If GlobalVariables.u_fasl = "True" Then
                davsafi.SelectCommand.Parameters.AddWithValue("@yr", CStr(GlobalVariables.curnt_year))
            End If
            DsSafi.Clear()
            davsafi.Fill(DsSafi, "safi")
            XtraReport3.DataAdapter = davsafi
            XtraReport3.DataMember = "safi"
            XtraReport3.DataSource = DsSafi

            Dim cb1 As New DevExpress.XtraReports.UI.XRBinding("Text", DsSafi, "safi.ac_code")
            XtraReport3.ac_code.DataBindings.Add(cb1)
            Dim cb2 As New DevExpress.XtraReports.UI.XRBinding("Text", DsSafi, "safi.ac_name")
            XtraReport3.ac_name.DataBindings.Add(cb2)
            Dim cb3 As New DevExpress.XtraReports.UI.XRBinding("Text", DsSafi, "safi.sms_mobile")
            XtraReport3.sms_mobile.DataBindings.Add(cb3)
            Dim cb4 As New DevExpress.XtraReports.UI.XRBinding("Text", DsSafi, "safi.ac_maden")
            XtraReport3.ac_maden.DataBindings.Add(cb4)
            Dim cb5 As New DevExpress.XtraReports.UI.XRBinding("Text", DsSafi, "safi.ac_dayen")
            XtraReport3.ac_dayen.DataBindings.Add(cb5)

            Dim cb6 As New DevExpress.XtraReports.UI.XRBinding("Text", DsSafi, "safi.rased")
            XtraReport3.rased.DataBindings.Add(cb6)
            Dim cb7 As New DevExpress.XtraReports.UI.XRBinding("Text", DsSafi, "safi.rased")
            XtraReport3.raseds.DataBindings.Add(cb7)
            XtraReport3.ShowPreview()

        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub


    Private Sub كشفمديونياتالموردينToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles كشفمديونياتالموردينToolStripMenuItem.Click
        ' Only users whose u_level equals this literal are checked. Any other level skips the
        ' test, and u_rep04 is read through CBool.
        If GlobalVariables.u_level = "مستخدم" And Not CBool(GlobalVariables.u_rep04) Then
            msgbox_f0("عفوا يا سيد : " & My.Settings.user_in & "  ليس لديك صلاحية")
            Exit Sub
        End If
        print_list2()
    End Sub
    Private Sub معالجةالأصنافتحتالتصريفToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles معالجةالأصنافتحتالتصريفToolStripMenuItem.Click
        ' A new tasref is created on each click. The range fields are filled after Show, and the
        ' dates span the current calendar year.
        Dim abm As New tasref
        abm.MdiParent = Me
        abm.Show()
        abm.reng.Text = "العام الحالي"
        ' The strings are day-first, so "31/12/..." converts only under a culture with day-month
        ' order.
        abm.date_from.Text = CDate("01/01/" + Year(Date.Today).ToString)
        abm.date_to.Text = CDate("31/12/" + Year(Date.Today).ToString)
    End Sub

    ''' <summary>
    ''' On Error Resume Next lets any failing step fall through to the next. Yes shows the backup
    ''' dialog and then does what No does: close the other forms and end the process. Cancel stops
    ''' the close unless Windows is shutting down or Application.Exit was called.
    ''' </summary>
    Private Sub g_mainform_FormClosing(sender As Object, e As FormClosingEventArgs)
        On Error Resume Next
        Dim intI As Integer
        msgbox_30("هل تريد أخذ نسخة احتياطية قبل الخروج من البرنامج ")
        If msgbox_3.DialogResult = System.Windows.Forms.DialogResult.Yes Then
            backup.ShowDialog()

            ' The loop runs from the last index down because each Close removes a form from
            ' OpenForms, which would shift the forms still to be visited.
            For intI = Application.OpenForms.Count - 1 To 0 Step -1
                If Not Application.OpenForms.Item(intI) Is Me And Application.OpenForms.Item(intI).Name <> "g_mainform" Then
                    Application.OpenForms.Item(intI).Close()
                End If
            Next
            End
        ElseIf msgbox_3.DialogResult = System.Windows.Forms.DialogResult.No Then
            For intI = Application.OpenForms.Count - 1 To 0 Step -1
                If Not Application.OpenForms.Item(intI) Is Me And Application.OpenForms.Item(intI).Name <> "g_mainform" Then
                    Application.OpenForms.Item(intI).Close()
                End If
            Next
            End
        ElseIf msgbox_3.DialogResult = System.Windows.Forms.DialogResult.Cancel Then
            If e.CloseReason <> CloseReason.WindowsShutDown AndAlso e.CloseReason <> CloseReason.ApplicationExitCall Then e.Cancel = True
        End If
    End Sub
    Private Sub مجموعاتاصنافشاشةاللمسToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles مجموعاتاصنافشاشةاللمسToolStripMenuItem.Click
        ' u_b08 is used directly as a Boolean here, while the report handler converts its flag
        ' with CBool.
        If GlobalVariables.u_level = "مستخدم" And Not (GlobalVariables.u_b08) Then
            msgbox_f0("عفوا يا سيد : " & My.Settings.user_in & "  ليس لديك صلاحية")
            Exit Sub
        End If
        Dim AltaTix As New edit_salePrice
        ' all_groups is the default instance, so repeated clicks reuse one window.
        all_groups.Show()
    End Sub
    Private Sub سسسToolStripMenuItem_Click(sender As Object, e As EventArgs)
        all_edahat.Show()
    End Sub
    Private Sub إعداداتحساباتالقيودالآليةللسنداتوالبضاعةToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles إعداداتحساباتالقيودالآليةللسنداتوالبضاعةToolStripMenuItem.Click
        ' Unlike all_entag below, this handler creates a fresh all_edahat instance on each click
        ' and parents it to this form.
        If GlobalVariables.u_level = "مستخدم" And Not (GlobalVariables.u_i01) Then
            msgbox_f0("عفوا يا سيد : " & My.Settings.user_in & "  ليس لديك صلاحية")
            Exit Sub
        End If
        Dim all_edahat2 As New all_edahat
        all_edahat2.MdiParent = Me
        all_edahat2.Show()
    End Sub
    Private Sub إضافةصنفجديدToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles إضافةصنفجديدToolStripMenuItem.Click
        If GlobalVariables.u_level = "مستخدم" And Not (GlobalVariables.u_b02) Then
            msgbox_f0("عفوا يا سيد : " & My.Settings.user_in & "  ليس لديك صلاحية")
            Exit Sub
        End If
        new_kinds()
    End Sub
    ''' <summary>
    ''' The order matters: maxid_kinds must fill k_code before the two SQL strings are built,
    ''' because both embed k_code.
    ''' </summary>
    Sub new_kinds()
        kinds.dg1.DataSource = Nothing
        kinds.hala.Text = "new"
        kinds.hala2.Text = "صنف جديد"
        kinds.Show()
        maxid_kinds()
        ' The item code is concatenated into the query text as a quoted string literal.
        sql_kind_first = "SELECT * FROM kinds_frist_r WHERE k_code='" & kinds.k_code.Text & "'"
        sql_kind_units = "SELECT * FROM kinds_units WHERE k_code='" & kinds.k_code.Text & "'"
        kinds.k_open()
        kinds.k_kind1.Text = ""
        kinds.k_kind2.Text = ""
        kinds.k_kind3.Text = ""
        kinds.k_kind4.Text = ""
        kinds.kham01.Text = "صنف عادي"
        kinds.k_tax_valu.Text = tax_valu0
        kinds.k_name.Focus()
    End Sub
    ''' <summary>
    ''' Takes the next item code as the highest k_code converted to INT plus one. Conn is shared, so
    ''' it is closed on both the success and error paths.
    ''' </summary>
    Sub maxid_kinds()
        Try
            Dim SqlSelect = "SELECT max(CONVERT(INT, k_code)) as id FROM kinds"
            Dim SelectCommand As SqlClient.SqlCommand = New SqlClient.SqlCommand(SqlSelect, Conn)
            Conn.Open()
            Dim sdr3 As SqlClient.SqlDataReader = SelectCommand.ExecuteReader
            sdr3.Read()
            ' The next item code is the highest numeric code plus one, e.g. 10057 gives 10058. If
            ' the query fails, the error is shown and k_code is left empty.
            kinds.k_code.Text = NZ(sdr3("id")) + 1
            sdr3.Close()
            Conn.Close()
        Catch ex As Exception
            Conn.Close()
            kinds.k_code.Text = ""
            MsgBox(ex.ToString)
        End Try
        ' A computed code of "1" is replaced by "10001", so numbering starts at 10001 rather than
        ' 1.
        If kinds.k_code.Text = "1" Then
            kinds.k_code.Text = "10001"
        End If
    End Sub
    Private Sub بحثاستعراضأوامرالإنتاجToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles بحثاستعراضأوامرالإنتاجToolStripMenuItem.Click
        If GlobalVariables.u_level = "مستخدم" And Not (GlobalVariables.u_ent_open) Then
            msgbox_f0("عفوا يا سيد : " & My.Settings.user_in & "  ليس لديك صلاحية")
            Exit Sub
        End If
        ' all_entag is the default instance, so its window and state persist between clicks. The
        ' date range is reset to the current year after each Show.
        all_entag.MdiParent = Me
        all_entag.Show()
        all_entag.reng.Text = "العام الحالي"
        all_entag.date_from.Text = CDate("01/01/" + Year(Date.Today).ToString)
        all_entag.date_to.Text = CDate("31/12/" + Year(Date.Today).ToString)
    End Sub

    Private Sub أمرلإنتاججديدToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles أمرلإنتاججديدToolStripMenuItem.Click
        If GlobalVariables.u_level = "مستخدم" And Not (GlobalVariables.u_ent_add) Then
            msgbox_f0("عفوا يا سيد : " & My.Settings.user_in & "  ليس لديك صلاحية")
            Exit Sub
        End If
        ' Only one entag window is allowed. When one is already open it gets the focus and nothing
        ' is reset, so its unsaved data is kept.
        If Application.OpenForms().OfType(Of entag).Any Then
            msgbox_f0(" مفتوح مسبقا  ... يرجى الإغلاق لفتح نسخة جديدة")
            entag.Focus()
            Exit Sub
        End If
        ' The fields are set on the default entag instance before Show. maxid_entag runs after
        ' Show, once the form is on screen.
        entag.s_date.EditValue = Date.Today
        entag.s_time.EditValue = Date.Now
        entag.hala.Text = "new"
        entag.hala2.Text = "جديد"
        ' The account fields start from the global nakd and nakd_t values.
        entag.ac_code0.Text = nakd
        entag.ac_name0.Text = nakd_t
        entag.entag_kind.Text = "إنتاج عادي"
        entag.MdiParent = Me
        entag.Show()
        entag.maxid_entag()
        entag.Focus()
    End Sub

    Private Sub معالجةأوامرالإنتاجالفوريةToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles معالجةأوامرالإنتاجالفوريةToolStripMenuItem.Click
        If GlobalVariables.u_level = "مستخدم" And Not (GlobalVariables.u_ent_tas) Then
            msgbox_f0("عفوا يا سيد : " & My.Settings.user_in & "  ليس لديك صلاحية")
            Exit Sub
        End If
        ' Each click opens a new fix_entag with its range set to the current calendar year. The
        ' range uses the same day-first date strings as the other screens.
        Dim abm As New fix_entag
        abm.MdiParent = Me
        abm.Show()
        abm.reng.Text = "العام الحالي"
        abm.date_from.Text = CDate("01/01/" + Year(Date.Today).ToString)
        abm.date_to.Text = CDate("31/12/" + Year(Date.Today).ToString)
    End Sub

End Class
