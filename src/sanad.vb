Imports System.Data.SqlClient
''' <summary>
''' Receipt, payment and box-transfer vouchers (tables kabd, sarf, trans_to_box): a new voucher in the upper row,
''' or one a double-click on its row opens there to be corrected; the vouchers of the date range in the grid. post_all posts them to the journal.
''' </summary>
Public Class sanad
    Inherits list_f
    ''' <summary>The voucher table: kabd, sarf or trans_to_box.</summary>
    Public tb As String = "kabd"
    Friend WithEvents PanelS As New FlowLayoutPanel With {.AutoSize = True, .Dock = DockStyle.Top}
    Friend WithEvents fs_code As New TextBox With {.Width = 60, .ReadOnly = True}
    Friend WithEvents s_date As New DevExpress.XtraEditors.DateEdit With {.Width = 100}
    Friend WithEvents box_name As New ComboBox With {.Width = 150, .DropDownStyle = ComboBoxStyle.DropDownList}
    Friend WithEvents Label4 As New Label With {.Text = "الحساب", .AutoSize = True}
    Friend WithEvents ac_code0 As New TextBox With {.Width = 70, .ReadOnly = True}
    Friend WithEvents ac_name0 As New TextBox With {.Width = 180, .ReadOnly = True}
    Friend WithEvents Button2 As New Button With {.Text = "...", .Width = 30}
    Friend WithEvents fs_total As New TextBox With {.Width = 80}
    Friend WithEvents fs_memo As New TextBox With {.Width = 200}
    Friend WithEvents Button3 As New Button With {.Text = "حفظ السند"}
    ''' <summary>The voucher opened from the grid (its oto), 0 for a new one.</summary>
    Private oto As Integer = 0

    Public Sub New()
        MyBase.New()
        PanelS.Controls.AddRange(New Control() {New Label With {.Text = "رقم السند", .AutoSize = True}, fs_code, New Label With {.Text = "التاريخ", .AutoSize = True}, s_date,
            New Label With {.Text = "الصندوق", .AutoSize = True}, box_name, Label4, ac_code0, ac_name0, Button2,
            New Label With {.Text = "المبلغ", .AutoSize = True}, fs_total, New Label With {.Text = "البيان", .AutoSize = True}, fs_memo, Button3})
        Controls.Add(PanelS)
        s_date.EditValue = Date.Today
    End Sub

    Private Sub sanad_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ComboBoxData_non(box_name, "acounts", "ac_name", "ac_kind='صندوق'", "ac_name")
        box_name.Text = def_box
        If tb = "trans_to_box" Then Label4.Text = "إلى الصندوق"
        fs_code.Text = next_code("fs_code", tb)
    End Sub

    ''' <summary>The highest number of a table's field plus one, within the current year where years are numbered apart.</summary>
    Private Shared Function next_code(ByVal field As String, ByVal table As String) As Integer
        If u_separeat = "True" Then Return NZ(DLookup("max(CONVERT(INT, " & field & "))", table, "yr=@p0", curnt_year)) + 1
        Return NZ(DLookup("max(CONVERT(INT, " & field & "))", table, "1=1")) + 1
    End Function

    Protected Overrides Sub rep_sql(ByVal cmd As SqlCommand)
        cmd.CommandText = "SELECT fs_code AS [الرقم], fs_date AS [التاريخ], box_name AS [الصندوق], ac_code AS [رقم الحساب], ac_name AS [الحساب], fs_total AS [المبلغ], fs_memo AS [البيان], gor_id AS [رقم القيد], user_add AS [المستخدم], oto FROM " & tb &
            " WHERE fs_date BETWEEN @date_from AND @date_to AND (ac_name LIKE '%' + @s1 + '%' OR ISNULL(fs_memo, '') LIKE '%' + @s1 + '%') ORDER BY fs_date, fs_code"
    End Sub

    ''' <summary>oto is kept for open_row, not shown.</summary>
    Protected Overrides Sub fill_rep()
        MyBase.fill_rep()
        dg.Columns("oto").Visible = False
    End Sub

    Protected Overrides Sub open_row(ByVal r As DataRow)
        open_voucher(r("oto"))
    End Sub

    ''' <summary>Shows a voucher in the upper row (in the analysis lists too), where Button3 saves the corrections over it.</summary>
    Public Sub open_voucher(ByVal oto_v As Integer)
        Dim t As New DataTable
        Dim a As New SqlDataAdapter("SELECT * FROM " & tb & " WHERE oto=@oto", Conn)
        a.SelectCommand.Parameters.AddWithValue("@oto", oto_v)
        a.Fill(t)
        Dim r = t.Rows(0)
        oto = oto_v
        fs_code.Text = r("fs_code") : s_date.EditValue = r("fs_date") : box_name.Text = r("box_name") & ""
        ac_code0.Text = r("ac_code") & "" : ac_name0.Text = r("ac_name") & "" : fs_total.Text = r("fs_total") & "" : fs_memo.Text = r("fs_memo") & ""
        PanelS.Visible = True
    End Sub

    ''' <summary>The account (for a transfer the receiving box) from the account picker.</summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Dim D As New acount_in
        If tb = "trans_to_box" Then
            D.ac_kind00.Text = "صندوق"
            D.s2.Text = "صندوق"
        End If
        If D.ShowDialog() = DialogResult.OK Then
            ac_code0.Text = D.ListView1.SelectedItems(0).SubItems(2).Text
            ac_name0.Text = D.ListView1.SelectedItems(0).SubItems(3).Text
        End If
        D.Dispose()
    End Sub

    ''' <summary>Saves the voucher as a new row of tb, not yet posted, or over the opened one while it is not posted; then makes ready the next one.</summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        If ac_code0.Text = "" Then
            msgbox_f0("يرجى إدخال رقم واسم الحساب")
            Exit Sub
        End If
        If Val(fs_total.Text) = 0 Then
            msgbox_f0("يرجى إدخال المبلغ")
            Exit Sub
        End If
        If oto <> 0 AndAlso CBool(DLookup("lok", tb, "oto=@p0", oto)) Then
            msgbox_f0("لا يمكن التعديل على سند مرحل .. قم بإلغاء القيد أولا")
            Exit Sub
        End If
        If oto = 0 Then fs_code.Text = next_code("fs_code", tb)
        Try
            Dim cmd As New SqlCommand(If(oto = 0, "INSERT INTO " & tb & " (fs_code, fs_date, fs_time, box_name, box_code, ac_code, ac_name, fs_memo, user_add, fs_total, date_add, yr, branch_id, id_ky)" &
                " VALUES (@fs_code, @fs_date, @fs_time, @box_name, @box_code, @ac_code, @ac_name, @fs_memo, @user_add, @fs_total, @date_add, @yr, @branch_id, @id_ky)",
                "UPDATE " & tb & " SET fs_date=@fs_date, box_name=@box_name, box_code=@box_code, ac_code=@ac_code, ac_name=@ac_name, fs_memo=@fs_memo, fs_total=@fs_total WHERE oto=@oto"), Conn)
            With cmd.Parameters
                .Add("@fs_code", SqlDbType.Int).Value = fs_code.Text
                .Add("@fs_date", SqlDbType.Date).Value = s_date.EditValue
                .Add("@fs_time", SqlDbType.Time).Value = Date.Now.TimeOfDay
                .AddWithValue("@box_name", box_name.Text)
                .AddWithValue("@box_code", DLookup("ac_code", "acounts", "ac_name=@p0 and ac_kind='صندوق'", box_name.Text) & "")
                .AddWithValue("@ac_code", ac_code0.Text)
                .AddWithValue("@ac_name", ac_name0.Text)
                .AddWithValue("@fs_memo", fs_memo.Text)
                .AddWithValue("@user_add", My.Settings.user_in)
                .Add("@fs_total", SqlDbType.Float).Value = Val(fs_total.Text)
                .Add("@date_add", SqlDbType.DateTime).Value = Date.Now
                .Add("@yr", SqlDbType.Int).Value = Year(s_date.EditValue)
                .Add("@branch_id", SqlDbType.Int).Value = c_Branch_Id
                .AddWithValue("@id_ky", fs_code.Text & "-1-" & Year(s_date.EditValue))
                .AddWithValue("@oto", oto)
            End With
            Conn.Open()
            cmd.ExecuteNonQuery()
            Conn.Close()
            msgbox_f0("تم حفظ السند بنجاح ")
            ac_code0.Text = "" : ac_name0.Text = "" : fs_total.Text = "" : fs_memo.Text = "" : oto = 0
            fs_code.Text = next_code("fs_code", tb)
            Button9.PerformClick()
        Catch ex As Exception
            Conn.Close()
            msgbox_f0("حدث خطأ غير معروف أثناء تخزين البيانات يرجى التدقيق والمحاوله مره أخرى ")
        End Try
    End Sub

    ''' <summary>
    ''' Posts every voucher not yet posted (gor_id 0) as a journal entry of its kind, the s_kind by which all_gornal.dell_tar
    ''' releases it: a receipt debits the box and credits the account; a payment and a transfer debit the account (the
    ''' receiving box) and credit the box. Writes gor_id / gor_id_ky back, locks the voucher, and gives how many were posted.
    ''' </summary>
    Public Shared Function post_all() As Integer
        Dim n As Integer = 0
        For Each k In {"kabd|سندات القبض", "sarf|سندات الصرف", "trans_to_box|سندات التحويل"}
            Dim tb = k.Split("|"c)(0)
            Dim t As New DataTable
            Dim a As New SqlDataAdapter("SELECT * FROM " & tb & " WHERE ISNULL(gor_id, 0) = 0 ORDER BY oto", Conn)
            a.Fill(t)
            For Each r As DataRow In t.Rows
                Dim gor_id = next_code("gor_id", "gornal")
                Dim box_m = If(tb = "kabd", r("fs_total"), 0)
                Dim cmd As New SqlCommand("", Conn)
                With cmd.Parameters
                    .AddWithValue("@gor_id", gor_id)
                    .AddWithValue("@gor_date", r("fs_date"))
                    .AddWithValue("@gor_time", r("fs_time"))
                    .AddWithValue("@gor_kind", "قيد مرحل من السندات")
                    .AddWithValue("@aprove", "قيد مبدئي")
                    .AddWithValue("@gor_memo", r("fs_memo"))
                    .AddWithValue("@user_add", My.Settings.user_in)
                    .AddWithValue("@s_kind", k.Split("|"c)(1))
                    .AddWithValue("@total", r("fs_total"))
                    .AddWithValue("@date_add", Date.Now)
                    .AddWithValue("@id_ky", gor_id & "-" & r("yr") & "-" & Date.Now.ToString("HHmmss"))
                    .AddWithValue("@yr", r("yr"))
                    .AddWithValue("@branch_id", r("branch_id"))
                    .AddWithValue("@box_code", r("box_code"))
                    .AddWithValue("@box_name", r("box_name"))
                    .AddWithValue("@ac_code", r("ac_code"))
                    .AddWithValue("@ac_name", r("ac_name"))
                    .AddWithValue("@box_m", box_m)
                    .AddWithValue("@box_d", r("fs_total") - box_m)
                    .AddWithValue("@lok", True)
                    .AddWithValue("@oto", r("oto"))
                End With
                Conn.Open()
                For Each q In {"INSERT INTO gornal (gor_id, gor_date, gor_time, gor_kind, aprove, gor_memo, user_add, s_kind, total_ac_maden, total_ac_dayen, date_add, id_ky, yr, branch_id)" &
                                 " VALUES (@gor_id, @gor_date, @gor_time, @gor_kind, @aprove, @gor_memo, @user_add, @s_kind, @total, @total, @date_add, @id_ky, @yr, @branch_id)",
                                 "INSERT INTO sub_gornal (id_ky, gor_id, ac_code, ac_name, ac_maden, ac_dayen, ac_memo)" &
                                 " VALUES (@id_ky, @gor_id, @box_code, @box_name, @box_m, @box_d, @gor_memo), (@id_ky, @gor_id, @ac_code, @ac_name, @box_d, @box_m, @gor_memo)",
                                 "UPDATE " & tb & " SET gor_id=@gor_id, gor_id_ky=@id_ky, lok=@lok WHERE oto=@oto"}
                    cmd.CommandText = q
                    cmd.ExecuteNonQuery()
                Next
                Conn.Close()
                n += 1
            Next
        Next
        Return n
    End Function
End Class
