Imports System.Data.SqlClient
''' <summary>
''' The item card: the item (kinds), its units (kinds_units, table "ku" in dg1, edited through
''' n_units) and its opening balance per store and unit (kinds_frist_r, table "kf" in dg).
''' Callers set hala, k_code, sql_kind_units and sql_kind_first, then call k_open.
''' </summary>
Public Class kinds
    Public DSet3 As New DataSet
    Dim da_u, da_f As SqlDataAdapter
    Private Const u_cols As String = "k_unit_nom:م,k_unit_name:الوحدة,k_unit_shad:الشد,k_unit_barcode:الباركود,k_unit_price1:سعر 1,k_unit_price2:سعر 2,k_unit_price3:سعر 3,k_uint_puy:سعر الشراء,k_khasm:الخصم %,k_mainsale:الحد الأدنى,k_unit_pasic:أساسية,touch:اللمس"

    Public Sub New()
        InitializeComponent()
        dg1.Columns.Add(New DataGridViewTextBoxColumn With {.Name = "m", .HeaderText = "م"})
        For Each c In u_cols.Split(","c)
            dg1.Columns.Add(New DataGridViewTextBoxColumn With {.Name = c.Split(":"c)(0) & "0", .DataPropertyName = c.Split(":"c)(0), .HeaderText = c.Split(":"c)(1)})
        Next
        For Each c In "stor_name:المخزن,k_unit_name:الوحدة,k_unit_nom:م الوحدة,raseed:رصيد أول المدة".Split(","c)
            dg.Columns.Add(New DataGridViewTextBoxColumn With {.Name = c.Split(":"c)(0) & "_dg", .DataPropertyName = c.Split(":"c)(0), .HeaderText = c.Split(":"c)(1), .ReadOnly = c.Split(":"c)(0) <> "raseed"})
        Next
    End Sub

    ''' <summary>Loads the item (if saved), its units and its opening balances for k_code.</summary>
    Public Sub k_open()
        Try
            DSet3 = New DataSet
            da_u = New SqlDataAdapter(sql_kind_units, Conn)
            da_f = New SqlDataAdapter(sql_kind_first, Conn)
            Dim da_k As New SqlDataAdapter("SELECT * FROM kinds WHERE k_code=@k_code", Conn)
            For Each a In {da_u, da_f, da_k}
                a.SelectCommand.Parameters.AddWithValue("@k_code", k_code.Text)
            Next
            da_u.Fill(DSet3, "ku")
            da_f.Fill(DSet3, "kf")
            da_k.Fill(DSet3, "k")
            dg1.DataSource = DSet3.Tables("ku")
            dg.DataSource = DSet3.Tables("kf")
            For i = 0 To dg1.RowCount - 1
                dg1.Rows(i).Cells("m").Value = i + 1
            Next
            If DSet3.Tables("k").Rows.Count > 0 Then
                For Each c In {k_name, k_kind1, k_kind2, k_kind3, k_kind4, kham01, k_tax_valu}
                    c.Text = DSet3.Tables("k").Rows(0)(c.Name).ToString
                Next
            End If
        Catch ex As Exception
            Conn.Close()
            msgbox_f0(ex.Message)
        End Try
    End Sub

    ''' <summary>Opening-balance rows (zero) in every store for the unit last added to ku.</summary>
    Public Sub isert_stors()
        Dim u = DSet3.Tables("ku").Rows(DSet3.Tables("ku").Rows.Count - 1)
        Dim st As New DataTable
        Dim da As New SqlDataAdapter("SELECT stor_id, stor_name FROM stors ORDER BY stor_id", Conn)
        da.Fill(st)
        For Each s As DataRow In st.Rows
            Dim r = DSet3.Tables("kf").NewRow()
            r("k_code") = k_code.Text : r("k_unit_nom") = u("k_unit_nom") : r("k_unit_name") = u("k_unit_name")
            r("stor_id") = s("stor_id") : r("stor_name") = s("stor_name") : r("raseed") = 0 : r("raseed_f") = "kinds"
            r("raseed_date") = Date.Today : r("yr") = curnt_year : r("branch_id") = c_Branch_Id
            r("gor_id") = 0 : r("gor_id_ky") = "" : r("lok") = False : r("des") = ""
            DSet3.Tables("kf").Rows.Add(r)
        Next
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim f As New n_units
        f.hala.Text = "new"
        f.hala2.Text = "وحدة جديدة"
        f.k_code.Text = k_code.Text
        f.ShowDialog()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        If dg1.SelectedRows.Count = 0 Then
            msgbox_f0("يرجى اختيار وحدة")
            Exit Sub
        End If
        Dim f As New n_units, r = dg1.SelectedRows(0)
        f.hala.Text = "edit"
        f.hala2.Text = "تعديل وحدة"
        f.k_code.Text = k_code.Text
        ' After n_units' own Load has filled its unit list.
        AddHandler f.Load, Sub()
                               For Each c In u_cols.Split(","c)
                                   f.Controls.Find(c.Split(":"c)(0), True)(0).Text = r.Cells(c.Split(":"c)(0) & "0").Value.ToString
                               Next
                               f.old_k_unit_name.Text = f.k_unit_name.Text
                           End Sub
        f.ShowDialog()
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        If String.IsNullOrEmpty(k_name.Text) Then
            msgbox_f0("يرجى إدخال اسم الصنف")
            Exit Sub
        End If
        If dg1.RowCount = 0 Then
            msgbox_f0("يرجى إضافة وحدة واحدة على الأقل")
            Exit Sub
        End If
        Try
            Dim sql As String = "UPDATE kinds SET k_name=@k_name, k_kind1=@k_kind1, k_kind2=@k_kind2, k_kind3=@k_kind3, k_kind4=@k_kind4, kham01=@kham01, k_tax_valu=@k_tax_valu WHERE k_code=@k_code"
            If hala.Text = "new" Then sql = "INSERT INTO kinds (k_code, k_name, k_kind1, k_kind2, k_kind3, k_kind4, kham01, k_tax_valu, tax) VALUES (@k_code, @k_name, @k_kind1, @k_kind2, @k_kind3, @k_kind4, @kham01, @k_tax_valu, @tax)"
            Dim cmd As New SqlCommand(sql, Conn)
            For Each c In {k_code, k_name, k_kind1, k_kind2, k_kind3, k_kind4, kham01}
                cmd.Parameters.AddWithValue("@" & c.Name, c.Text)
            Next
            cmd.Parameters.AddWithValue("@k_tax_valu", Val(k_tax_valu.Text))
            cmd.Parameters.AddWithValue("@tax", Val(k_tax_valu.Text) > 0)
            Conn.Open()
            cmd.ExecuteNonQuery()
            Conn.Close()
            BindingContext(DSet3.Tables("ku")).EndCurrentEdit()
            Dim cb1 As New SqlCommandBuilder(da_u), cb2 As New SqlCommandBuilder(da_f)
            da_u.Update(DSet3, "ku")
            da_f.Update(DSet3, "kf")
            msgbox_f0("تم الحفظ")
            Me.Close()
        Catch ex As Exception
            Conn.Close()
            msgbox_f0(ex.Message)
        End Try
    End Sub

    Private Sub Button10_Click(sender As Object, e As EventArgs) Handles Button10.Click
        Me.Close()
    End Sub
End Class
