Imports System.Data.SqlClient
Partial Public Class f_sale
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Adds the entered item as a grid line, or adds its quantity to an equal line (tot, column 17)
    ''' when repet is on. In "edit" mode a new line is a new row of DSet2's sf_sale, which the grid
    ''' shows.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        If k_n_nom0.Text.Length = 0 Then
            msgbox_f0("  يرجى اختيار الصنف من قائمةالأصناف عن طريق  الضغط من لوحة المفاتيح على سهم لأسفل أو علامة المنظار على الشاشة")
            k_n_nom.Focus()
            Exit Sub
        End If
        ' Stock of the item and unit; ssm is what the grid already holds of it.
        Dim crit As String = "k_code=@p0 and k_unit_name=@p1 and branch_id=@p2"
        If u_fasl = True Then crit &= " and yr=@p3"
        chk_raseed.Text = Val(Dsum("raseed", "f_in_2", crit, k_n_nom0.Text, k_unit_name0.Text, c_Branch_Id, curnt_year)).ToString("#.00")
        Button16_Click_1(sender, e)
        If p_rassed = False And k_nosale.Checked = False And Val(chk_raseed.Text) - Val(ssm.Text) < Val(countt.Text) Then
            msgbox_f0("الرصيد المتوفر لا يكفي للكمية المدخله")
            countt.Focus()
            countt.SelectAll()
            Exit Sub
        End If
        Dim r As Integer = If(repet, checkGrid(tot0.Text, dg, 17), -1)
        If r = -1 Then
            If hala.Text = "edit" Then
                DSet2.Tables("sf_sale").Rows.Add(DSet2.Tables("sf_sale").NewRow())
            Else
                dg.Rows.Add()
            End If
            r = dg.RowCount - 1
            With dg.Rows(r)
                .Cells("s").Value = dg.RowCount
                .Cells("sf_k_code").Value = k_n_nom0.Text
                .Cells("sf_k_name").Value = k_name0.Text
                .Cells("sf_k_unit_name").Value = k_unit_name0.Text
                .Cells("sf_raseed").Value = 0
                .Cells("sf_count").Value = 0
                .Cells("sf_sale").Value = Val(sale_p.Text)
                .Cells("sf_b_total").Value = 0
                .Cells("sf_khasm_p").Value = Val(k_khasm0.Text)
                .Cells("sf_khasm_c").Value = 0
                .Cells("serials").Value = ""
                .Cells("shohna").Value = ""
                .Cells("tot").Value = tot0.Text
                .Cells("fs_code1").Value = fs_code.Text
                .Cells("id_ky1").Value = id_ky.Text
                .Cells("setu").Value = "new"
                .Cells("wasf").Value = Convert.ToString(DLookup("wasf", "kinds", "k_code=@p0", k_n_nom0.Text))
                .Cells("model").Value = Convert.ToString(DLookup("model", "kinds", "k_code=@p0", k_n_nom0.Text))
                .Cells("shamel").Value = If(DLookup("shamel", "kinds", "k_code=@p0", k_n_nom0.Text) = "True", "True", "False")
            End With
        End If
        With dg.Rows(r)
            Dim added As Double = Val(countt.Text) * Val(.Cells("sf_sale").Value)
            .Cells("sf_count").Value = Val(.Cells("sf_count").Value) + Val(countt.Text)
            .Cells("sf_b_total").Value = Val(.Cells("sf_b_total").Value) + added
            .Cells("sf_khasm_c").Value = Math.Round(Val(.Cells("sf_khasm_c").Value) + added * Val(.Cells("sf_khasm_p").Value) / 100, 2)
            .Cells("sf_a_total").Value = Val(.Cells("sf_b_total").Value) - Val(.Cells("sf_khasm_c").Value)
            ' Tax only when tax is on, the customer is not exempt and the item is taxable.
            .Cells("sf_tax").Value = If(tax_ok0 And Not ac_tax.Checked And k_tax.Checked, Math.Round(Val(.Cells("sf_a_total").Value) * Val(k_tax_valu.Text) / 100, 2), 0)
            .Cells("sf_total").Value = Val(.Cells("sf_a_total").Value) + Val(.Cells("sf_tax").Value)
            .Cells("sf_cost").Value = Math.Round(unit_cost() * Val(.Cells("sf_count").Value), 2)
            .Cells("sf_reph").Value = Val(.Cells("sf_a_total").Value) - Val(.Cells("sf_cost").Value)
        End With
        cleartxt()
        sum_all_invoice()
        kind_in.Close()
        dg.ClearSelection()
    End Sub

    ''' <summary>
    ''' Unit cost of the entered item by u_p_cost: "2" the last purchase cost, "3" the average of the
    ''' newest purchases that cover the stock left (chk_raseed less ssm), else the unit's purchase price.
    ''' </summary>
    Function unit_cost() As Double
        If u_p_cost = "2" Then Return Val(NZ(DLast("oto", "sf_cost", "sub_purch", "sf_k_code=@p0 and sf_k_unit_name=@p1", k_n_nom0.Text, k_unit_name0.Text)))
        If u_p_cost = "3" And Val(chk_raseed.Text) - Val(ssm.Text) >= 1 Then
            Dim dt As New DataTable, co, cco, av As Double
            Dim da As New SqlDataAdapter("SELECT sf_cost, sf_count from p_avrg WHERE sf_k_code = @k_code And sf_k_unit_name = @k_unit_name Order By fs_date DESC", Conn)
            da.SelectCommand.Parameters.AddWithValue("@k_code", k_n_nom0.Text)
            da.SelectCommand.Parameters.AddWithValue("@k_unit_name", k_unit_name0.Text)
            da.Fill(dt)
            For Each row As DataRow In dt.Rows
                cco += Val(row("sf_cost").ToString) * Val(row("sf_count").ToString)
                co += Val(row("sf_count").ToString)
                If co > 0 Then av = Math.Round(cco / co, 2)
                If co >= Val(chk_raseed.Text) - Val(ssm.Text) Then Exit For
            Next
            Return av
        End If
        Return Val(NZ(DLookup("k_uint_puy", "f_in", "k_code=@p0 and k_unit_name=@p1", k_n_nom0.Text, k_unit_name0.Text)))
    End Function

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        If dg.RowCount = 0 Then
            msgbox_f0("لا يمكن حفظ فاتورة لا تحتوي على أصناف")
            Exit Sub
        End If
        ' A new cash sale is paid in full, as F12 presets it.
        If hala.Text = "new" And u_cash Then
            fs_madfo.Text = fs_safi_a.Text
            cash.Text = fs_safi_a.Text
            fs_baki.Text = 0
            pcash.Text = fs_safi_a.Text
        End If
        sav()
        lok_b()
        hala.Text = "view"
        hala2.Text = "عرض"
    End Sub

    ''' <summary>
    ''' Saves the invoice: "new" gets the next number and id_ky, then inserts f_sale and the grid
    ''' lines; "edit" updates f_sale and saves DSet2's lines; "view" (already saved) does nothing.
    ''' </summary>
    Sub sav()
        If dg.RowCount = 0 Then
            msgbox_f0("لا يمكن حفظ فاتورة لا تحتوي على أصناف")
            Return
        End If
        If hala.Text = "new" Then
            maxid_sales()
            id_ky.Text = fs_code.Text & "-1-" & Year(s_date.EditValue)
        ElseIf hala.Text <> "edit" Then
            Return
        End If
        If sav_head(Me, "f_sale", New Dictionary(Of String, Object) From {{"shamel", Toggo.Checked}}) Then
            If hala.Text = "new" Then
                in_sub_fatora(dg, "sf_sale", fs_code.Text, id_ky.Text, True)
            Else
                Button36_Click_1(Nothing, Nothing)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Inserts (hala "new") or updates by oto (hala "edit") the header row of a sales-type document
    ''' (f_sale, re_sale, ard) from the form's controls, which all three name alike; extra holds the
    ''' form's own columns. Returns False, after a message, when the database refused it.
    ''' </summary>
    Friend Shared Function sav_head(frm As Form, tbl As String, extra As Dictionary(Of String, Object)) As Boolean
        Dim c = Function(n As String) frm.Controls.Find(n, True)(0)
        Dim isNew As Boolean = c("hala").Text = "new"
        Dim tm As Object = CType(c("s_time"), DevExpress.XtraEditors.TextEdit).EditValue
        Dim v As New Dictionary(Of String, Object) From {
            {"fs_code", Val(c("fs_code").Text)}, {"fs_date", CType(c("s_date"), DevExpress.XtraEditors.TextEdit).EditValue},
            {"fs_time", If(TypeOf tm Is Date, CDate(tm).TimeOfDay, tm)}, {"fs_pmethod", CType(c("fs_pmethod"), DevExpress.XtraEditors.RadioGroup).EditValue},
            {"ac_code", c("ac_code0").Text}, {"ac_name", c("ac_name0").Text},
            {"box_code", NZ(DLookup("ac_code", "acounts", "ac_name=@p0 and ac_kind='صندوق'", c("box_name").Text)).ToString},
            {"net_code", f1_net_code}, {"resale_code", c("ac_code0").Text}, {"tax_code", f1_tax_code}, {"erad_code", f1_erad_code}, {"khasm_code", f1_khasm_code},
            {"yr", Year(CType(c("s_date"), DevExpress.XtraEditors.TextEdit).EditValue)}, {"branch_id", c_Branch_Id}}
        For Each n In {"box_name", "stor_name", "mandop", "fs_ref", "fs_memo", "f_hala", "id_ky"}
            v(n) = c(n).Text
        Next
        For Each n In {"fs_total", "fs_khasm_p", "fs_khasm_c", "fs_safi", "f_tax", "fs_safi_a", "fs_madfo", "fs_baki", "fs_tak", "fs_reph", "cash", "net", "resale", "pcash", "back"}
            v(n) = Val(c(n).Text)
        Next
        For Each p In extra
            v(p.Key) = p.Value
        Next
        If isNew Then
            v("user_add") = My.Settings.user_in : v("date_add") = Date.Now : v("gor_id") = 0 : v("gor_id_ky") = "" : v("lok") = False
        Else
            v("user_mod") = My.Settings.user_in : v("date_mod") = Date.Now
        End If
        Dim cmd As New SqlCommand(If(isNew, "INSERT INTO " & tbl & " (" & String.Join(",", v.Keys) & ") VALUES (@" & String.Join(",@", v.Keys) & ")",
            "UPDATE " & tbl & " SET " & String.Join(",", v.Keys.Select(Function(k) k & "=@" & k)) & " WHERE oto=@oto"), Conn)
        For Each p In v
            cmd.Parameters.AddWithValue("@" & p.Key, If(p.Value, DBNull.Value))
        Next
        cmd.Parameters.AddWithValue("@oto", c("oto").Text)
        Try
            Conn.Open()
            cmd.ExecuteNonQuery()
            Conn.Close()
            Return True
        Catch ex As Exception
            Conn.Close()
            msgbox_f0("حدث خطأ غير معروف أثناء تخزين البيانات يرجى التدقيق والمحاوله مره أخرى ")
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Inserts the lines of a sales-type grid (same column order in f_sale, touch, re_sale and ard)
    ''' whose setu (column 20) is "new" into tbl; withShamel adds the shamel column that only sf_sale has.
    ''' </summary>
    Friend Shared Sub in_sub_fatora(dg As DataGridView, tbl As String, code As String, ky As String, withShamel As Boolean)
        Dim cols() As String = {"sf_k_code", "sf_k_name", "sf_k_unit_name", "sf_raseed", "sf_count", "sf_sale", "sf_b_total", "sf_khasm_p", "sf_khasm_c", "sf_a_total", "sf_tax", "sf_total", "sf_cost", "sf_reph", "serials", "shohna", "tot"}
        Dim names As String = "fs_code,id_ky," & String.Join(",", cols) & ",model,wasf" & If(withShamel, ",shamel", "")
        Dim cmd As New SqlCommand("INSERT INTO " & tbl & " (" & names & ") VALUES (@" & names.Replace(",", ",@") & ")", Conn)
        Try
            Conn.Open()
            For r As Integer = 0 To dg.RowCount - 1
                If dg.Item(20, r).Value = "new" Then
                    cmd.Parameters.Clear()
                    cmd.Parameters.AddWithValue("@fs_code", Val(code))
                    cmd.Parameters.AddWithValue("@id_ky", ky)
                    For i As Integer = 0 To cols.Length - 1
                        cmd.Parameters.AddWithValue("@" & cols(i), If(i < 3 Or i > 13, CObj(dg.Item(i + 1, r).Value & ""), Val(dg.Item(i + 1, r).Value)))
                    Next
                    cmd.Parameters.AddWithValue("@model", dg.Item(21, r).Value & "")
                    cmd.Parameters.AddWithValue("@wasf", dg.Item(23, r).Value & "")
                    If withShamel Then cmd.Parameters.AddWithValue("@shamel", dg.Item("shamel", r).Value & "" = "True")
                    cmd.ExecuteNonQuery()
                End If
            Next
            Conn.Close()
            msgbox_f0("تم حفظ الفاتورة بنجاح ")
        Catch ex As Exception
            Conn.Close()
            msgbox_f0("حدث خطأ غير معروف أثناء تخزين البيانات يرجى التدقيق والمحاوله مره أخرى ")
        End Try
    End Sub

End Class
