Imports System.Data.SqlClient
''' <summary>
''' A journal entry: header in gornal, lines (account, debit, credit, memo) in sub_gornal. all_gornal
''' opens it new (hala "new") or, through SQLstr_gornal / SQLstr_sub_gornal and t_Open_gornal, to edit or view.
''' </summary>
Public Class gornal
    Dim da As SqlDataAdapter
    Dim sub_t As DataTable
    Dim acs As New DataTable

    Public Sub New()
        InitializeComponent()
        dg.Columns.Add(New DataGridViewComboBoxColumn With {.Name = "ac_name", .DataPropertyName = "ac_name", .HeaderText = "اسم الحساب", .Width = 200})
        For Each c In "ac_code:رقم الحساب,ac_maden:مدين,ac_dayen:دائن,ac_memo:البيان".Split(","c)
            dg.Columns.Add(New DataGridViewTextBoxColumn With {.Name = c.Split(":"c)(0), .DataPropertyName = c.Split(":"c)(0), .HeaderText = c.Split(":"c)(1), .ReadOnly = c.StartsWith("ac_code")})
        Next
    End Sub

    Private Sub gornal_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim a As New SqlDataAdapter("SELECT ac_code, ac_name FROM acounts ORDER BY ac_name", Conn)
        a.Fill(acs)
        For Each r As DataRow In acs.Rows
            CType(dg.Columns("ac_name"), DataGridViewComboBoxColumn).Items.Add(r("ac_name").ToString)
        Next
        If hala.Text = "new" Then
            gor_kind.Text = "قيد عام"
            open_sub("SELECT * FROM sub_gornal WHERE id_ky=@id_ky")
        End If
    End Sub

    ''' <summary>The lines' adapter and table; the query may use @id_ky.</summary>
    Private Sub open_sub(ByVal sql As String)
        da = New SqlDataAdapter(sql, Conn)
        da.SelectCommand.Parameters.AddWithValue("@id_ky", id_ky.Text)
        sub_t = New DataTable
        da.Fill(sub_t)
        sub_t.Columns("ac_maden").DefaultValue = 0
        sub_t.Columns("ac_dayen").DefaultValue = 0
        dg.DataSource = sub_t
        sum_all()
    End Sub

    ''' <summary>Loads the entry of SQLstr_gornal and its lines of SQLstr_sub_gornal.</summary>
    Public Sub t_Open_gornal()
        Try
            Dim h As New DataTable
            Dim a As New SqlDataAdapter(SQLstr_gornal, Conn)
            a.Fill(h)
            If h.Rows.Count = 0 Then Exit Sub
            Dim r = h.Rows(0)
            oto.Text = r("oto").ToString : gor_id0.Text = r("gor_id").ToString : id_ky.Text = r("id_ky").ToString
            gor_date.EditValue = r("gor_date") : gor_time.EditValue = r("gor_time")
            gor_kind.Text = r("gor_kind").ToString : aprove.Text = r("aprove").ToString
            gor_memo.Text = r("gor_memo").ToString : s_kind.Text = r("s_kind").ToString
            open_sub(SQLstr_sub_gornal)
        Catch ex As Exception
            Conn.Close()
            msgbox_f0(ex.Message)
        End Try
    End Sub

    Private Sub sum_all()
        Dim m, d As Double
        For Each r As DataRow In sub_t.Rows
            If r.RowState <> DataRowState.Deleted Then m += Val(r("ac_maden").ToString) : d += Val(r("ac_dayen").ToString)
        Next
        totals.Text = "إجمالي مدين : " & m & "     إجمالي دائن : " & d
        totals.Tag = {m, d}
    End Sub

    Private Sub dg_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs) Handles dg.CellValueChanged
        If e.RowIndex < 0 Or sub_t Is Nothing Then Exit Sub
        If dg.Columns(e.ColumnIndex).Name = "ac_name" Then
            For Each r As DataRow In acs.Rows
                If r("ac_name").ToString = dg.Rows(e.RowIndex).Cells("ac_name").Value.ToString Then dg.Rows(e.RowIndex).Cells("ac_code").Value = r("ac_code")
            Next
        End If
        sum_all()
    End Sub

    Private Sub dg_DataError(sender As Object, e As DataGridViewDataErrorEventArgs) Handles dg.DataError
        e.ThrowException = False
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        dg.EndEdit()
        For Each r As DataRow In sub_t.Select("ac_name IS NULL OR ac_name = ''")
            r.Delete()
        Next
        sum_all()
        Dim tt = CType(totals.Tag, Double())
        If tt(0) = 0 Or Math.Round(tt(0) - tt(1), 2) <> 0 Then
            msgbox_f0("القيد غير متوازن .. يجب أن يتساوى إجمالي المدين مع إجمالي الدائن")
            Exit Sub
        End If
        If Not TypeOf gor_date.EditValue Is Date Then
            msgbox_f0("تاريخ غير صالح")
            Exit Sub
        End If
        Try
            Dim sql As String = "UPDATE gornal SET gor_date=@gor_date, gor_time=@gor_time, gor_kind=@gor_kind, aprove=@aprove, gor_memo=@gor_memo, total_ac_maden=@m, total_ac_dayen=@d, yr=@yr WHERE oto=@oto"
            If hala.Text = "new" Then
                id_ky.Text = gor_id0.Text & "-" & Year(gor_date.EditValue) & "-" & Date.Now.ToString("HHmmss")
                sql = "INSERT INTO gornal (gor_id, gor_date, gor_time, gor_kind, aprove, gor_memo, user_add, s_kind, total_ac_maden, total_ac_dayen, date_add, id_ky, yr, branch_id)" &
                    " VALUES (@gor_id, @gor_date, @gor_time, @gor_kind, @aprove, @gor_memo, @user_add, @s_kind, @m, @d, @date_add, @id_ky, @yr, @branch_id)"
            End If
            Dim tv = gor_time.EditValue
            If TypeOf tv Is Date Then tv = CDate(tv).TimeOfDay
            Dim cmd As New SqlCommand(sql, Conn)
            With cmd.Parameters
                .AddWithValue("@gor_id", CInt(Val(gor_id0.Text)))
                .Add("@gor_date", SqlDbType.Date).Value = CDate(gor_date.EditValue)
                .Add("@gor_time", SqlDbType.Time).Value = If(tv, Date.Now.TimeOfDay)
                .AddWithValue("@gor_kind", gor_kind.Text)
                .AddWithValue("@aprove", aprove.Text)
                .AddWithValue("@gor_memo", gor_memo.Text)
                .AddWithValue("@user_add", My.Settings.user_in)
                .AddWithValue("@s_kind", s_kind.Text)
                .AddWithValue("@m", tt(0))
                .AddWithValue("@d", tt(1))
                .AddWithValue("@date_add", Date.Now)
                .AddWithValue("@id_ky", id_ky.Text)
                .AddWithValue("@yr", Year(gor_date.EditValue))
                .AddWithValue("@branch_id", c_Branch_Id)
                .AddWithValue("@oto", Val(oto.Text))
            End With
            Conn.Open()
            cmd.ExecuteNonQuery()
            Conn.Close()
            For Each r As DataRow In sub_t.Rows
                If r.RowState <> DataRowState.Deleted Then r("id_ky") = id_ky.Text : r("gor_id") = CInt(Val(gor_id0.Text))
            Next
            Dim cb As New SqlCommandBuilder(da)
            da.Update(sub_t)
            msgbox_f0("تم حفظ القيد")
            Me.Close()
        Catch ex As Exception
            Conn.Close()
            msgbox_f0(ex.Message)
        End Try
    End Sub

    ''' <summary>A new entry in place of the one shown.</summary>
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        hala.Text = "new"
        hala2.Text = "جديد"
        oto.Text = "" : id_ky.Text = "" : s_kind.Text = "" : gor_memo.Text = ""
        gor_date.EditValue = Date.Today
        gor_time.EditValue = Date.Now
        aprove.Text = "قيد مبدئي"
        gor_kind.Text = "قيد عام"
        Button5.Enabled = False
        open_sub("SELECT * FROM sub_gornal WHERE id_ky=@id_ky")
        all_gornal.maxid_gornal()
    End Sub

    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        If dg.CurrentRow IsNot Nothing AndAlso Not dg.CurrentRow.IsNewRow Then dg.Rows.Remove(dg.CurrentRow)
        sum_all()
    End Sub

    ''' <summary>Opens the document the entry was posted from (s_kind) through its screen's open routine.</summary>
    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        Dim k = Array.IndexOf({"فواتير المبيعات", "مردودات المبيعات", "فواتير المشتريات", "مردودات المشتريات", "سندات القبض", "سندات الصرف", "سندات التحويل"}, s_kind.Text)
        Dim tb As String = If(k >= 0, {"f_sale", "re_sale", "f_purch", "f_re_purch", "kabd", "sarf", "trans_to_box"}(k), If(s_kind.Text.Contains("جرد") Or s_kind.Text = "تسوية بضاعة", "gard", ""))
        Dim t As New DataTable
        If tb <> "" Then
            Dim a As New SqlDataAdapter("SELECT id_ky, oto FROM " & tb & " WHERE gor_id_ky=@id_ky", Conn)
            a.SelectCommand.Parameters.AddWithValue("@id_ky", id_ky.Text)
            a.Fill(t)
        End If
        If t.Rows.Count = 0 Then
            msgbox_f0("لا يوجد سند مرتبط بهذا القيد")
            Exit Sub
        End If
        Const w As String = " WHERE id_ky = @id_ky"
        Dim ky As String = t.Rows(0)(0).ToString
        Select Case tb
            Case "f_sale"
                SQLstr_f_sale = "SELECT * FROM f_sale" & w : SQLstr_sf_sale = "SELECT * FROM sf_sale" & w
                Dim f As New f_sale
                f.id_ky.Text = ky
                f.hala.Text = "view" : f.MdiParent = g_mainform : f.Show() : f.t_Open_f_sale()
            Case "re_sale"
                SQLstr_re_sale = "SELECT * FROM re_sale" & w : SQLstr_sub_re_sale = "SELECT * FROM sub_re_sale" & w
                re_sale.id_ky.Text = ky
                re_sale.hala.Text = "view" : re_sale.MdiParent = g_mainform : re_sale.Show() : re_sale.t_Open_f_sale()
            Case "f_purch"
                SQLstr_f_purch = "SELECT * FROM f_purch" & w : SQLstr_sub_purch = "SELECT * FROM sub_purch" & w
                f_purch.id_ky.Text = ky
                f_purch.hala.Text = "view" : f_purch.MdiParent = g_mainform : f_purch.Show() : f_purch.t_Open_f_purch()
            Case "f_re_purch"
                SQLstr_f_re_purch = "SELECT * FROM f_re_purch" & w : SQLstr_sub_re_purch = "SELECT * FROM sub_re_purch" & w
                f_re_purch.id_ky.Text = ky
                f_re_purch.hala.Text = "view" : f_re_purch.MdiParent = g_mainform : f_re_purch.Show() : f_re_purch.t_Open_f_re_purch()
            Case "gard"
                SQLstr_gard = "SELECT * FROM gard" & w : SQLstr_sub_gard = "SELECT * FROM sub_gard" & w
                gard.id_ky.Text = ky
                gard.hala.Text = "view" : gard.MdiParent = g_mainform : gard.Show() : gard.t_Open_gard()
            Case Else
                ' A voucher opens in the voucher screen of its table, as its menu item opens it.
                Dim items = {g_mainform.سندقبضToolStripMenuItem, g_mainform.سندصرفToolStripMenuItem, g_mainform.تحويلمنخزينةإلىأخرىToolStripMenuItem}
                items(k - 4).PerformClick()
                If TypeOf g_mainform.ActiveMdiChild Is sanad Then CType(g_mainform.ActiveMdiChild, sanad).open_voucher(t.Rows(0)("oto"))
        End Select
    End Sub

    Private Sub Button10_Click(sender As Object, e As EventArgs) Handles Button10.Click
        Me.Close()
    End Sub
End Class
