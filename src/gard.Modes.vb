Partial Public Class gard
    Inherits System.Windows.Forms.Form

    Private Sub gard_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Split1.Panel2Collapsed = True
        ComboBoxData(stor_name, "stors", "stor_name", "stor_name like'%%'", "stor_name")
        stor_name.Text = My.Settings.default_stor
        k_n_nom.Focus()
        ' As in tas: a missing logo or column is skipped and the rest still runs.
        On Error Resume Next
        Pic1.Image = Image.FromFile(DLookup2("logo", "prop"))
        dg.Columns("sf_k_unit_name").Visible = u_v_f1
        dg.Columns("model").Visible = u_v_f2
        dg.Columns("serials").Visible = u_v_f6
        dg.Columns("shohna").Visible = u_v_f7
        ChkB1.Checked = v_chk8
    End Sub

    Private Sub ChkB1_CheckedChanged(sender As Object, e As System.EventArgs) Handles ChkB1.CheckedChanged
        If ChkB1.Checked Then ChkB1.ImageIndex = 0 Else ChkB1.ImageIndex = 1
    End Sub

    Private Sub k_n_nom_Leave(sender As Object, e As System.EventArgs) Handles k_n_nom.Leave
        leave_code()
    End Sub

    Private Sub Button10_Click(sender As System.Object, e As System.EventArgs) Handles Button10.Click
        Me.Close()
        Me.Dispose()
        On Error Resume Next
        kind_in.Close()
    End Sub

    ''' <summary>
    ''' Adds the picked item as a count line: added = count − book stock, sf_total = added × cost,
    ''' sf_total_rel = count × cost. A repeated item (same tot) is merged when repet is on. In edit
    ''' mode the line goes into DSet2 "sub_gard", which the grid shows and sav pushes.
    ''' </summary>
    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        If k_n_nom0.Text.Length = 0 Then
            msgbox_f0("  يرجى اختيار الصنف من قائمةالأصناف عن طريق  الضغط من لوحة المفاتيح على سهم لأسفل أو علامة المنظار على الشاشة")
            k_n_nom.Focus()
            Exit Sub
        End If
        Dim c As Integer = checkGrid(tot0.Text, dg, 11)
        If repet = False Then c = -1
        If c = -1 Then
            Dim cmd As New SqlClient.SqlCommand("SELECT wasf, model FROM kinds WHERE k_code = @k_code", Conn)
            cmd.Parameters.AddWithValue("@k_code", k_n_nom0.Text)
            Dim t As New DataTable
            Dim da As New SqlClient.SqlDataAdapter(cmd)
            da.Fill(t)
            Dim v As New Dictionary(Of String, Object) From {{"sf_k_code", k_n_nom0.Text}, {"sf_k_name", k_name0.Text},
                {"sf_k_unit_name", k_unit_name0.Text}, {"sf_raseed", Val(s_raseed.Text)}, {"sf_count", Val(countt.Text)},
                {"sf_cost", Val(sale_p.Text)}, {"serials", ""}, {"shohna", ""}, {"tot", tot0.Text},
                {"wasf", If(t.Rows.Count > 0, t.Rows(0)("wasf").ToString, "")}, {"model", If(t.Rows.Count > 0, t.Rows(0)("model").ToString, "")}}
            If hala.Text = "edit" Then
                Dim dr As DataRow = DSet2.Tables("sub_gard").NewRow
                For Each k As String In v.Keys : dr(k) = v(k) : Next
                dr("id_ky") = id_ky.Text
                dr("fs_code") = fs_code.Text
                DSet2.Tables("sub_gard").Rows.Add(dr)
            Else
                dg.Rows.Add()
                For Each k As String In v.Keys : dg.Rows(dg.RowCount - 1).Cells(k).Value = v(k) : Next
                dg.Rows(dg.RowCount - 1).Cells("fs_code1").Value = fs_code.Text
                dg.Rows(dg.RowCount - 1).Cells("setu").Value = "new"
            End If
            c = dg.RowCount - 1
        Else
            dg.Rows(c).Cells("sf_count").Value = Val(dg.Rows(c).Cells("sf_count").Value) + Val(countt.Text)
        End If
        With dg.Rows(c)
            .Cells("added").Value = Val(.Cells("sf_count").Value) - Val(.Cells("sf_raseed").Value)
            .Cells("sf_total").Value = Math.Round(Val(.Cells("added").Value) * Val(.Cells("sf_cost").Value), 2)
            .Cells("sf_total_rel").Value = Math.Round(Val(.Cells("sf_count").Value) * Val(.Cells("sf_cost").Value), 2)
        End With
        For i As Integer = 0 To dg.RowCount - 1
            dg.Rows(i).Cells("s").Value = i + 1
        Next
        cleartxt()
        re_sum_gard()
        kind_in.Close()
        dg.ClearSelection()
        If v_chk2 = "True" Then
            kind_prop.Lbl1.Text = dg.Rows(c).Cells("sf_k_name").Value
            kind_prop.serials.Text = dg.Rows(c).Cells("serials").Value
            kind_prop.shohna.Text = dg.Rows(c).Cells("shohna").Value
            kind_prop.wasf.Text = dg.Rows(c).Cells("wasf").Value
            kind_prop.frm.Text = "new"
            kind_prop.f.Text = "gard"
            kind_prop.ShowDialog()
        End If
    End Sub

    ''' <summary>
    ''' Returns the first row whose column c equals s ignoring case, or -1.
    ''' </summary>
    Public Shared Function checkGrid(ByVal s As String, ByVal dg As DataGridView, ByVal c As Short) As Integer
        For i As Integer = 0 To dg.RowCount - 1
            If s.ToUpper = dg.Item(c, i).Value.ToString.ToUpper Then Return i
        Next
        Return -1
    End Function

    Public Shared Function gerTotal(ByVal dg As DataGridView, ByVal c As Integer) As Decimal
        For i As Integer = 0 To dg.RowCount - 1
            gerTotal += Val(dg.Item(c, i).Value)
        Next
    End Function

    ''' <summary>
    ''' lok_b locks entry after a save (only save+new and print stay enabled); unlok_b is its mirror.
    ''' </summary>
    Sub lok_b()
        lok(False)
    End Sub
    Sub unlok_b()
        lok(True)
    End Sub
    Private Sub lok(ByVal v As Boolean)
        For Each ctl As Control In New Control() {fs_memo, fs_ref, Button1, dg, stor_name, gard_kind, Button12, Button14, Button15, Button3}
            ctl.Enabled = v
        Next
        Button6.Enabled = Not v
        Button5.Enabled = Not v
    End Sub

    ''' <summary>
    ''' Resets the item line only.
    ''' </summary>
    Sub cleartxt()
        k_n_nom.Text = ""
        k_n_nom0.Text = ""
        countt.Text = "1"
        sale_p.Text = "0"
        s_raseed.Text = "0"
        k_name0.Text = ""
        k_khasm0.Text = "0"
        k_khasm0_c.Text = "0"
        k_unit_name0.Text = ""
        k_n_nom.Focus()
    End Sub

    ''' <summary>
    ''' Starts a new count: the item line, date, time, reference and every total.
    ''' </summary>
    Sub cleartxt2()
        cleartxt()
        s_date.EditValue = DateTime.Today
        s_time.EditValue = DateTime.Now
        fs_ref.Text = ""
        For Each ctl As Control In New Control() {fs_total, fs_safi, fs_khasm_p, fs_tak, fs_reph, cash, net, resale, pcash, back, TotalAmount}
            ctl.Text = "0"
        Next
        k_n_nom.Focus()
    End Sub
End Class
