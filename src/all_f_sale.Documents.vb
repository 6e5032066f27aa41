Imports System.Data.SqlClient
Imports DevExpress.XtraReports.UI

Partial Public Class all_f_sale
    Inherits System.Windows.Forms.Form

    Private Sub ListView1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListView1.SelectedIndexChanged
        On Error Resume Next
        If ListView1.SelectedItems.Count > 0 Then
            oto00.Text = ListView1.SelectedItems(0).Text
            fs_code0.Text = ListView1.SelectedItems(0).SubItems(4).Text
            id_ky0.Text = ListView1.SelectedItems(0).SubItems(20).Text
            lok0.Text = ListView1.SelectedItems(0).SubItems(21).Text
            ac_code_am.Text = DLookup("ac_code", "acounts", "ac_name=@p0", ListView1.SelectedItems(0).SubItems(6).Text)
            Select Case g_kind0.EditValue
                Case "فواتير البيع"
                    fil_sf_sale()
                Case "مرتجع البيع"
                    fil_sub_re_sale()
                Case "عروض أسعار"
                    fil_sub_ard()
            End Select
        End If
    End Sub

    ''' <summary>0, 1, 2 for invoices, returns, quotes (the items of g_kind0).</summary>
    Private Function kind_i() As Integer
        Return Array.IndexOf(New String() {"فواتير البيع", "مرتجع البيع", "عروض أسعار"}, g_kind0.EditValue & "")
    End Function

    ''' <summary>
    ''' Opens the selected document: "view" (a sales invoice in res, the others locked in their
    ''' screens), "edit" (unlocked) or "print" (locked, then its print button).
    ''' </summary>
    Sub open_doc(ByVal mode As String)
        If String.IsNullOrEmpty(oto00.Text) Then
            msgbox_f0("يرجى اختيار فاتورة")
            Exit Sub
        End If
        Dim edit As Boolean = (mode = "edit")
        If edit Then
            If u_level = "مستخدم" And Choose(kind_i() + 1, u_s03, u_s07, u_s19) = False Then
                msgbox_f0("عفوا يا سيد : " & My.Settings.user_in & "  ليس لديك صلاحية")
                Exit Sub
            End If
            If lok0.Text = "True" Then
                msgbox_f0("لا يمكن التعديل على فاتورة مرحلة .. قم بإلغاء الترحيل أولا")
                Exit Sub
            End If
        End If
        Select Case g_kind0.EditValue
            Case "فواتير البيع"
                If mode = "view" Then
                    SQLstr_f_sale = "SELECT * FROM f_sale WHERE id_ky = @id_ky"
                    SQLstr_sf_sale = "SELECT * FROM sf_sale WHERE id_ky = @id_ky"
                    If Application.OpenForms.OfType(Of res).Any Then res.Close()
                    res.id_ky.Text = id_ky0.Text
                    res.MdiParent = g_mainform
                    res.Show()
                    res.t_Open_f_sale()
                    res.lok_b()
                    Exit Sub
                End If
                SQLstr_f_sale = "SELECT * FROM f_sale WHERE id_ky = @id_ky"
                SQLstr_sf_sale = "SELECT * FROM sf_sale WHERE id_ky = @id_ky"
                Dim child As New f_sale
                child.id_ky.Text = id_ky0.Text
                child.hala.Text = If(edit, "edit", "view")
                child.hala2.Text = If(edit, "تعديل", "عرض")
                child.MdiParent = g_mainform
                child.Show()
                child.t_Open_f_sale()
                If edit Then child.unlok_b() Else child.lok_b()
                If mode = "print" Then child.Button5.PerformClick()
            Case "مرتجع البيع"
                If Application.OpenForms.OfType(Of re_sale).Any Then
                    msgbox_f0(" مفتوح مسبقا  ... يرجى الإغلاق قبل الاستمرار")
                    Exit Sub
                End If
                SQLstr_re_sale = "SELECT * FROM re_sale WHERE id_ky = @id_ky"
                SQLstr_sub_re_sale = "SELECT * FROM sub_re_sale WHERE id_ky = @id_ky"
                re_sale.id_ky.Text = id_ky0.Text
                re_sale.hala.Text = If(edit, "edit", "view")
                re_sale.hala2.Text = If(edit, "تعديل", "عرض")
                re_sale.MdiParent = g_mainform
                re_sale.Show()
                re_sale.t_Open_f_sale()
                If edit Then re_sale.unlok_b() Else re_sale.lok_b()
                If mode = "print" Then re_sale.Button5.PerformClick()
            Case "عروض أسعار"
                If Application.OpenForms.OfType(Of ard).Any Then
                    msgbox_f0(" مفتوح مسبقا  ... يرجى الإغلاق قبل الاستمرار")
                    Exit Sub
                End If
                SQLstr_ard = "SELECT * FROM ard WHERE id_ky = @id_ky"
                SQLstr_sub_ard = "SELECT * FROM sub_ard WHERE id_ky = @id_ky"
                ard.id_ky.Text = id_ky0.Text
                ard.hala.Text = If(edit, "edit", "view")
                ard.hala2.Text = If(edit, "تعديل", "عرض")
                ard.MdiParent = g_mainform
                ard.Show()
                ard.t_Open_ard()
                If edit Then ard.unlok_b() Else ard.lok_b()
                If mode = "print" Then ard.Button5.PerformClick()
        End Select
    End Sub

    Private Sub ListView1_DoubleClick(sender As Object, e As EventArgs) Handles ListView1.DoubleClick
        open_doc("view")
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        open_doc("edit")
    End Sub

    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles Button7.Click
        open_doc("print")
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        If kind_i() < 0 Then Exit Sub
        If u_level = "مستخدم" And Choose(kind_i() + 1, u_s04, u_s08, u_s20) = False Then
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
            Dim i As Integer = kind_i()
            all_f_purch.delete_doc(Choose(i + 1, "f_sale", "re_sale", "ard"), Choose(i + 1, "sf_sale", "sub_re_sale", "sub_ard"), id_ky0.Text)
            List2.Items.Clear()
            Button9.PerformClick()
        End If
    End Sub

    ''' <summary>Profit of the selected document (reph_in), when the user may see profits.</summary>
    Private Sub PictureBox5_Click(sender As Object, e As EventArgs) Handles PictureBox5.Click
        If ListView1.SelectedItems.Count > 0 And reph_view = True Then
            reph_in.rep1.Text = Val(ListView1.SelectedItems(0).SubItems(19).Text)
            reph_in.rep0.Text = Val(ListView1.SelectedItems(0).SubItems(19).Text) + Val(ListView1.SelectedItems(0).SubItems(9).Text)
            reph_in.Show()
        End If
    End Sub

    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        print_report()
    End Sub

    ''' <summary>Prints the listed documents (the form's ds table "Table1") with report_pu.</summary>
    Public Sub print_report()
        Dim r As New report_pu
        If System.IO.File.Exists(logopath) Then r.Pic.Image = LogoImage()
        r.copmpany.Text = copmpany_a_t
        r.et1.Text = eta_t
        r.user.Text = My.Settings.user_in
        r.kind_f.Text = Labl8.Text
        r.DataAdapter = da
        r.DataMember = "Table1"
        r.DataSource = ds
        For Each c As XRControl In New XRControl() {r.fs_code, r.ac_name, r.fs_total, r.fs_khasm_c, r.fs_safi_a, r.fs_safi, r.fs_madfo, r.fs_baki, r.f_tax, r.fs_memo, r.t_f_tax, r.t_fs_total, r.t_fs_khasm_c, r.t_fs_safi, r.t_fs_safi_a, r.t_fs_madfo, r.t_fs_baki}
            c.DataBindings.Add(New XRBinding("Text", ds, "Table1." & c.Name.Replace("t_", "")))
        Next
        r.fs_date.DataBindings.Add(New XRBinding("Text", ds, "Table1.fs_date", "{0:dd'/'MM'/'yyyy}"))
        r.PrinterName = u_invoice_printer
        AddHandler r.PrintingSystem.StartPrint, AddressOf ReportOnStartPrint
        r.ShowPreview()
    End Sub

    Private Sub ReportOnStartPrint(ByVal sender As Object, ByVal e As DevExpress.XtraPrinting.PrintDocumentEventArgs)
        e.PrintDocument.PrinterSettings.Copies = c_print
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

    Private Sub Button11_Click(sender As Object, e As EventArgs) Handles Button11.Click
        mandop0.Text = ""
    End Sub

    Private Sub Button12_Click(sender As Object, e As EventArgs) Handles Button12.Click
        ac_code0.Text = ""
        ac_name0.Text = ""
    End Sub

    Private Sub btn_k_Click(sender As Object, e As EventArgs) Handles btn_k.Click
        Dim D As New acount_in
        D.frms.Text = "all_f_sale"
        D.ac_kind00.Text = "عميل"
        D.s2.Text = "عميل"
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
        all_f_purch.reng_dates(reng, date_from, date_to)
    End Sub

    Private Sub g_kind0_SelectedIndexChanged(sender As Object, e As EventArgs) Handles g_kind0.SelectedIndexChanged
        Labl8.Text = g_kind0.EditValue
        ListView1.Items.Clear()
        List2.Items.Clear()
        oto00.Text = ""
        fs_code0.Text = ""
        id_ky0.Text = ""
        lok0.Text = ""
        coo.Text = 0
        g1.Text = 0 : g2.Text = 0 : g2_1.Text = 0 : g3.Text = 0 : g4.Text = 0 : g5.Text = 0 : g6.Text = 0 : g_tax.Text = 0
    End Sub

End Class
