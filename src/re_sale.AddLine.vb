' Turns the item, unit, quantity, price, discount and tax controls of the re_sale form into one
' invoice line. It either appends a new line or adds the quantity into a matching existing one.
' hala.Text picks the target: "new" writes straight into the dg grid, and "edit" adds a DataRow to
' the sub_re_sale table of DSet2. Each path works out gross, discount, after-discount total, tax,
' grand total and a line cost chosen by GlobalVariables.u_p_cost, then profit as after-discount
' total minus cost. Afterwards the entry controls are cleared, sum_all_invoice runs, and the
' kind_prop dialog may open on the affected row; QuoteSqlLiteral escapes text placed inside the
' quoted criteria given to DLookup and DLast.
Imports System.Data.SqlClient

Partial Public Class re_sale
    Inherits Form

    ''' <summary>
    ''' Checks that an item code is present, then branches on hala.Text. Any value other than "new"
    ''' or "edit" makes the click do nothing after that check.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' An empty item code stops the click before any grid, table or database work and moves
        ' focus to k_n_nom so an item can be picked.
        If k_n_nom0.Text.Length = 0 Then
            msgbox_f0("  يرجى اختيار الصنف من قائمةالأصناف عن طريق  الضغط من لوحة المفاتيح على سهم لأسفل أو علامة المنظار على الشاشة")
            k_n_nom.Focus()
            Exit Sub
        End If
        Select Case hala.Text
            Case "new"
                Dim id As Integer
                ' checkGrid is asked for the row whose column 17 matches tot0.Text. The code below
                ' treats -1 as no match, so a fresh line is appended; any other value is the index
                ' of the row to merge into.
                id = checkGrid(tot0.Text, dg, 17)
                Dim id_unit As Integer
                id_unit = checkGrid(k_unit_name0.Text, dg, 3)
                ' The discount amount is quantity times price times the percent over 100. Example:
                ' 4 at 25 with 10 gives 10.00. The "#.00" format turns zero into ".00", which Val
                ' still reads as 0.
                k_khasm0_c.Text = (Val(countt.Text) * Val(sale_p.Text) * Val(k_khasm0.Text) / 100).ToString("#.00")
                ' With GlobalVariables.repet off, every click appends its own line even when a
                ' matching row exists.
                If GlobalVariables.repet = False Then
                    id = -1
                End If
                If id = -1 Then
                    Dim i_grid As DataGridView = dg
                    Dim pr As Double
                    ' After Rows.Add, every later write targets Rows.Count - 1, which is the row
                    ' just added.
                    i_grid.Rows.Add()
                    ' The serial cell takes the grid's row count after the add, so the new row is
                    ' numbered after those already there.
                    i_grid.Rows(i_grid.Rows.Count - 1).Cells("s").Value = dg.RowCount
                    i_grid.Rows(i_grid.Rows.Count - 1).Cells("sf_k_code").Value = k_n_nom0.Text
                    i_grid.Rows(i_grid.Rows.Count - 1).Cells("sf_k_name").Value = k_name0.Text
                    i_grid.Rows(i_grid.Rows.Count - 1).Cells("sf_k_unit_name").Value = k_unit_name0.Text
                    i_grid.Rows(i_grid.Rows.Count - 1).Cells("sf_raseed").Value = 0

                    i_grid.Rows(i_grid.Rows.Count - 1).Cells("sf_count").Value = countt.Text
                    i_grid.Rows(i_grid.Rows.Count - 1).Cells("sf_sale").Value = sale_p.Text


                    i_grid.Rows(i_grid.Rows.Count - 1).Cells("sf_sale").Value = sale_p.Text
                    ' b_total is the gross before discount, and a_total subtracts the discount
                    ' amount computed above. Example: 4 at 25 with 10% gives 100 and 90.
                    i_grid.Rows(i_grid.Rows.Count - 1).Cells("sf_b_total").Value = Val(countt.Text) * Val(sale_p.Text)
                    i_grid.Rows(i_grid.Rows.Count - 1).Cells("sf_khasm_p").Value = k_khasm0.Text
                    i_grid.Rows(i_grid.Rows.Count - 1).Cells("sf_khasm_c").Value = k_khasm0_c.Text
                    i_grid.Rows(i_grid.Rows.Count - 1).Cells("sf_a_total").Value = Val(countt.Text) * Val(sale_p.Text) - Val(k_khasm0_c.Text)

                    ' Tax is charged only when GlobalVariables.tax_ok0 is on, ac_tax is unchecked
                    ' and k_tax is checked; every other combination writes 0. Example: a_total 90
                    ' at a k_tax_valu of 15 gives 13.5.
                    If GlobalVariables.tax_ok0 Then
                        If ac_tax.Checked = False Then
                            If k_tax.Checked = True Then
                                i_grid.Rows(i_grid.Rows.Count - 1).Cells("sf_tax").Value = Val(i_grid.Rows(i_grid.Rows.Count - 1).Cells("sf_a_total").Value) * Val(k_tax_valu.Text) / 100
                            Else
                                i_grid.Rows(i_grid.Rows.Count - 1).Cells("sf_tax").Value = 0
                            End If
                        Else
                            If ac_tax.Checked = True Then
                                i_grid.Rows(i_grid.Rows.Count - 1).Cells("sf_tax").Value = 0
                            End If
                        End If
                    Else
                        i_grid.Rows(i_grid.Rows.Count - 1).Cells("sf_tax").Value = 0
                    End If
                    ' Both cells hold Double values from the arithmetic above, so the + adds them
                    ' numerically: 90 + 13.5 gives 103.5.
                    i_grid.Rows(i_grid.Rows.Count - 1).Cells("sf_total").Value = i_grid.Rows(i_grid.Rows.Count - 1).Cells("sf_a_total").Value + i_grid.Rows(i_grid.Rows.Count - 1).Cells("sf_tax").Value
                    'sf_reph
                    Select Case GlobalVariables.u_p_cost
                        ' Cost mode "1" takes k_uint_puy from f_in for this item code and unit and
                        ' multiplies it by the line quantity.
                        Case "1"
                            i_grid.Rows(i_grid.Rows.Count - 1).Cells("sf_cost").Value = NZ(DLookup("k_uint_puy", "f_in", "k_code='" & QuoteSqlLiteral(k_n_nom0.Text) & "' and k_unit_name ='" & QuoteSqlLiteral(k_unit_name0.Text) & "'")) * i_grid.Rows(i_grid.Rows.Count - 1).Cells("sf_count").Value
                            i_grid.Rows(i_grid.Rows.Count - 1).Cells("sf_reph").Value = (CDbl(i_grid.Rows(i_grid.Rows.Count - 1).Cells("sf_a_total").Value) - CDbl(i_grid.Rows(i_grid.Rows.Count - 1).Cells("sf_cost").Value)).ToString("#.00")
                        ' Cost mode "2" takes the sf_cost value that DLast returns from sub_purch
                        ' for this code and unit, again multiplied by the quantity.
                        Case "2"
                            i_grid.Rows(i_grid.Rows.Count - 1).Cells("sf_cost").Value = NZ(DLast("oto", "sf_cost", "sub_purch", "sf_k_code='" & QuoteSqlLiteral(k_n_nom0.Text) & "' and sf_k_unit_name='" & QuoteSqlLiteral(k_unit_name0.Text) & "'")) * i_grid.Rows(i_grid.Rows.Count - 1).Cells("sf_count").Value
                            i_grid.Rows(i_grid.Rows.Count - 1).Cells("sf_reph").Value = (CDbl(i_grid.Rows(i_grid.Rows.Count - 1).Cells("sf_a_total").Value) - CDbl(i_grid.Rows(i_grid.Rows.Count - 1).Cells("sf_cost").Value)).ToString("#.00")
                        ' Cost mode "3" averages recent purchase costs when chk_raseed minus ssm
                        ' is at least 1. Below that it falls back to the same f_in price as mode
                        ' "1".
                        Case "3"
                            pr = 0
                            If Val(NZ(chk_raseed.Text) - Val(ssm.Text)) < 1 Then
                                i_grid.Rows(i_grid.Rows.Count - 1).Cells("sf_cost").Value = NZ(DLookup("k_uint_puy", "f_in", "k_code='" & QuoteSqlLiteral(k_n_nom0.Text) & "' and k_unit_name ='" & QuoteSqlLiteral(k_unit_name0.Text) & "'")) * i_grid.Rows(i_grid.Rows.Count - 1).Cells("sf_count").Value
                                i_grid.Rows(i_grid.Rows.Count - 1).Cells("sf_reph").Value = (CDbl(i_grid.Rows(i_grid.Rows.Count - 1).Cells("sf_a_total").Value) - CDbl(i_grid.Rows(i_grid.Rows.Count - 1).Cells("sf_cost").Value)).ToString("#.00")

                            ElseIf Val(NZ(chk_raseed.Text) - Val(ssm.Text)) >= 1 Then


                                Dim str(1) As String
                                str(0) = ""
                                ' The p_avrg rows for this code and unit come newest first by
                                ' fs_date, so the average below is built from the most recent
                                ' purchases backwards.
                                str(0) = "SELECT * from p_avrg "
                                str(0) = str(0) & " WHERE sf_k_code = @sf_k_code And sf_k_unit_name = @sf_k_unit_name"
                                str(0) = str(0) & " Order By fs_date DESC"

                                ' Conn is opened here and closed in Finally, so it must be closed
                                ' on entry, because opening an SqlConnection that is already open
                                ' throws. A failure in Open itself leaves nothing to close.
                                Conn.Open()
                                Dim cmd5v As New SqlCommand(str(0), Conn)
                                cmd5v.Parameters.AddWithValue("@sf_k_code", k_n_nom0.Text)
                                cmd5v.Parameters.AddWithValue("@sf_k_unit_name", k_unit_name0.Text)
                                Dim da5v As New SqlDataAdapter(cmd5v)
                                Dim DSet5v As New DataSet
                                Try
                                    da5v.Fill(DSet5v, "Tablev")
                                Finally
                                    Conn.Close()
                                End Try
                                Dim ii As Integer = 0
                                Dim tot1 As Double = 0
                                Dim tot11 As Double = 0
                                ' Each row adds cost times count to tot11 and count to tot1, and
                                ' pr keeps the rounded running average. The loop stops once tot1
                                ' covers chk_raseed minus ssm. Example: rows (cost 10, count 3)
                                ' then (12, 5) with 6 needed: after row one tot1 is 3; after row
                                ' two tot11 is 90, tot1 is 8 and pr is 11.25, so the loop ends.
                                ' With no rows, pr stays 0 and so does the cost.
                                For ii = 0 To DSet5v.Tables(0).Rows.Count - 1
                                    tot11 = tot11 + (Val(DSet5v.Tables(0).Rows(ii)("sf_cost").ToString) * Val(DSet5v.Tables(0).Rows(ii)("sf_count").ToString))
                                    tot1 = tot1 + Val(DSet5v.Tables(0).Rows(ii)("sf_count").ToString)

                                    pr = Math.Round(tot11 / tot1, 2)
                                    If tot1 >= Val(chk_raseed.Text) - Val(ssm.Text) Then
                                        Exit For
                                    End If
                                Next
                                ' The average unit cost is scaled by this line's quantity, so pr
                                ' 11.25 with 4 units gives a cost of 45.
                                i_grid.Rows(i_grid.Rows.Count - 1).Cells("sf_cost").Value = pr * i_grid.Rows(i_grid.Rows.Count - 1).Cells("sf_count").Value

                                ' Profit is stored as "#.00" text. Example: a_total 90 and cost 45
                                ' give "45.00".
                                i_grid.Rows(i_grid.Rows.Count - 1).Cells("sf_reph").Value = (CDbl(i_grid.Rows(i_grid.Rows.Count - 1).Cells("sf_a_total").Value) - CDbl(i_grid.Rows(i_grid.Rows.Count - 1).Cells("sf_cost").Value)).ToString("#.00")


                            End If
                    End Select
                    i_grid.Rows(i_grid.Rows.Count - 1).Cells("serials").Value = ""
                    i_grid.Rows(i_grid.Rows.Count - 1).Cells("shohna").Value = ""
                    ' tot keeps the same text this click passed to checkGrid, and fs_code1 keeps
                    ' fs_code.Text, for the new row.
                    i_grid.Rows(i_grid.Rows.Count - 1).Cells("tot").Value = tot0.Text
                    i_grid.Rows(i_grid.Rows.Count - 1).Cells("fs_code1").Value = fs_code.Text
                    i_grid.Rows(i_grid.Rows.Count - 1).Cells("setu").Value = "new"
                    ' Description and model are looked up by an exact match on the item code.
                    i_grid.Rows(i_grid.Rows.Count - 1).Cells("wasf").Value = NZ(DLookup("wasf", "kinds", "k_code='" & QuoteSqlLiteral(k_n_nom0.Text) & "'"))
                    i_grid.Rows(i_grid.Rows.Count - 1).Cells("model").Value = NZ(DLookup("model", "kinds", "k_code='" & QuoteSqlLiteral(k_n_nom0.Text) & "'"))


                Else

                    ' Merge path: the matched row is updated in place. Quantity, gross and
                    ' discount amount are increased by this entry, while cost, after-discount
                    ' total, tax, total and profit are recomputed from the new figures.
                    Dim i_r As New DataGridViewRow
                    i_r = dg.Rows(id)
                    ' Example: a row of 4 at 25 with 10% gets 2 more units: count becomes 6,
                    ' b_total 100 + 50 = 150, and khasm_c 10 + 50 * 10 / 100 = 15.
                    i_r.Cells("sf_count").Value = CDbl(countt.Text) + CDbl(i_r.Cells("sf_count").Value)
                    Dim khasm_p As Decimal = i_r.Cells("sf_khasm_c").Value
                    i_r.Cells("sf_b_total").Value = Val(Val(countt.Text) * sale_p.Text) + CDbl(i_r.Cells("sf_b_total").Value)
                    ' The added discount uses the row's stored sf_khasm_p rather than k_khasm0, so
                    ' the percent already on the line applies to the added units.
                    i_r.Cells("sf_khasm_c").Value = Val(Val(countt.Text) * sale_p.Text) * i_r.Cells("sf_khasm_p").Value / 100 + CDbl(i_r.Cells("sf_khasm_c").Value)

                    ' Cost is recomputed for the whole new quantity, not added onto the old cost,
                    ' so a changed purchase price reprices every unit on the line.
                    Select Case GlobalVariables.u_p_cost
                        Case "1"
                            i_r.Cells("sf_cost").Value = NZ(DLookup("k_uint_puy", "f_in", "k_code='" & QuoteSqlLiteral(k_n_nom0.Text) & "' and k_unit_name ='" & QuoteSqlLiteral(k_unit_name0.Text) & "'")) * CDbl(i_r.Cells("sf_count").Value)
                        Case "2"
                            i_r.Cells("sf_cost").Value = NZ(DLast("oto", "sf_cost", "sub_purch", "sf_k_code='" & QuoteSqlLiteral(k_n_nom0.Text) & "' and sf_k_unit_name='" & QuoteSqlLiteral(k_unit_name0.Text) & "'")) * CDbl(i_r.Cells("sf_count").Value)
                        Case "3"
                            Dim pr As Double
                            pr = 0
                            ' This is the same mode "3" rule as the append path: f_in price when
                            ' chk_raseed minus ssm is below 1, otherwise the newest-first average
                            ' from p_avrg.
                            If Val(NZ(chk_raseed.Text) - Val(ssm.Text)) < 1 Then
                                i_r.Cells("sf_cost").Value = NZ(DLookup("k_uint_puy", "f_in", "k_code='" & QuoteSqlLiteral(k_n_nom0.Text) & "' and k_unit_name ='" & QuoteSqlLiteral(k_unit_name0.Text) & "'")) * CDbl(i_r.Cells("sf_count").Value)

                            ElseIf Val(NZ(chk_raseed.Text) - Val(ssm.Text)) >= 1 Then

                                Dim str(1) As String
                                str(0) = ""
                                str(0) = "SELECT * from p_avrg "
                                str(0) = str(0) & " WHERE sf_k_code = @sf_k_code And sf_k_unit_name = @sf_k_unit_name"
                                str(0) = str(0) & " Order By fs_date DESC"

                                Conn.Open()
                                Dim cmd5v As New SqlCommand(str(0), Conn)
                                cmd5v.Parameters.AddWithValue("@sf_k_code", k_n_nom0.Text)
                                cmd5v.Parameters.AddWithValue("@sf_k_unit_name", k_unit_name0.Text)
                                Dim da5v As New SqlDataAdapter(cmd5v)
                                Dim DSet5v As New DataSet
                                Try
                                    da5v.Fill(DSet5v, "Tablev")
                                Finally
                                    Conn.Close()
                                End Try
                                Dim ii As Integer = 0
                                Dim tot1 As Double = 0
                                Dim tot11 As Double = 0
                                For ii = 0 To DSet5v.Tables(0).Rows.Count - 1
                                    tot11 = tot11 + (Val(DSet5v.Tables(0).Rows(ii)("sf_cost").ToString) * Val(DSet5v.Tables(0).Rows(ii)("sf_count").ToString))
                                    tot1 = tot1 + Val(DSet5v.Tables(0).Rows(ii)("sf_count").ToString)

                                    pr = Math.Round(tot11 / tot1, 2)
                                    ' The loop stops once the counted quantity reaches chk_raseed
                                    ' minus ssm, the same threshold that chose this branch.
                                    If tot1 >= Val(chk_raseed.Text) - Val(ssm.Text) Then

                                        Exit For
                                    End If

                                Next

                                ' Unlike the append path, the profit for this row is written once
                                ' after tax, from the recomputed a_total and this cost.
                                i_r.Cells("sf_cost").Value = pr * CDbl(i_r.Cells("sf_count").Value)
                            End If

                    End Select
                    ' With the example figures, a_total is 150 - 15 = 135, and tax at 15% then
                    ' gives 20.25.
                    i_r.Cells("sf_a_total").Value = i_r.Cells("sf_b_total").Value - i_r.Cells("sf_khasm_c").Value

                    If GlobalVariables.tax_ok0 Then
                        If ac_tax.Checked = False Then
                            If k_tax.Checked = True Then
                                i_r.Cells("sf_tax").Value = i_r.Cells("sf_a_total").Value * k_tax_valu.Text / 100
                            Else
                                i_r.Cells("sf_tax").Value = 0
                            End If
                        Else
                            If ac_tax.Checked = True Then
                                i_r.Cells("sf_tax").Value = 0
                            End If
                        End If
                    Else
                        i_r.Cells("sf_tax").Value = 0
                    End If

                    ' sf_total and sf_reph are stored here as "#.00" text, while the append path
                    ' writes sf_total as a number. Example: 135 + 20.25 gives "155.25".
                    i_r.Cells("sf_total").Value = (CDbl(i_r.Cells("sf_a_total").Value) + CDbl(i_r.Cells("sf_tax").Value)).ToString("#.00")
                    i_r.Cells("sf_reph").Value = (CDbl(i_r.Cells("sf_a_total").Value) - CDbl(i_r.Cells("sf_cost").Value)).ToString("#.00")

                End If
                ' Clearing and totals run only after the line is written, so sum_all_invoice sees
                ' the new or merged row.
                cleartxt()
                sum_all_invoice()
                kind_in.Close()
                dg.ClearSelection()
                ' For an appended line, id becomes the last row index so the dialog below shows
                ' that row.
                If id = -1 Then id = dg.RowCount - 1
                ' v_chk2 is compared with the text "True", so the dialog opens only when that
                ' exact string is stored.
                If GlobalVariables.v_chk2 = "True" Then
                    ' kind_prop is filled from the affected row and opened with ShowDialog, so the
                    ' click handler waits until it closes.
                    kind_prop.Lbl1.Text = dg.Rows(id).Cells("sf_k_name").Value
                    kind_prop.serials.Text = dg.Rows(id).Cells("serials").Value
                    kind_prop.shohna.Text = dg.Rows(id).Cells("shohna").Value
                    kind_prop.wasf.Text = dg.Rows(id).Cells("wasf").Value
                    kind_prop.frm.Text = "new"
                    kind_prop.f.Text = "re_sale"
                    kind_prop.ShowDialog()
                End If

            Case "edit"
                Dim id As Integer
                ' As in the "new" case, -1 from checkGrid, or repet being off, means a fresh line.
                id = checkGrid(tot0.Text, dg, 17)
                Dim id_unit As Integer
                id_unit = checkGrid(k_unit_name0.Text, dg, 3)
                k_khasm0_c.Text = (Val(countt.Text) * Val(sale_p.Text) * Val(k_khasm0.Text) / 100).ToString("#.00")
                If GlobalVariables.repet = False Then
                    id = -1
                End If
                If id = -1 Then
                    ' The edit path adds a DataRow to the sub_re_sale table in DSet2 instead of
                    ' writing grid cells, with id_ky taken from the id_ky control.
                    With DSet2.Tables("sub_re_sale")
                        Dim row2 As DataRow = .NewRow
                        row2("id_ky") = id_ky.Text
                        row2("sf_k_code") = k_n_nom0.Text
                        row2("sf_k_name") = k_name0.Text
                        row2("sf_k_unit_name") = k_unit_name0.Text
                        ' Numeric fields are written as "#.00" text here; that format gives ".00"
                        ' for zero.
                        row2("sf_raseed") = Val(0).ToString("#.00")
                        row2("sf_count") = Val(countt.Text).ToString("#.00")
                        row2("sf_sale") = Val(sale_p.Text).ToString("#.00")

                        row2("sf_b_total") = Val(countt.Text) * Val(sale_p.Text)
                        row2("sf_khasm_p") = Val(k_khasm0.Text).ToString("#.00")
                        row2("sf_khasm_c") = Val(k_khasm0_c.Text).ToString("#.00")
                        ' k_khasm0_c.Text is subtracted as text and converted to a number by VB.
                        ' Example: 100 - 10 gives "90.00".
                        row2("sf_a_total") = ((Val(countt.Text) * Val(sale_p.Text)) - k_khasm0_c.Text).ToString("#.00")
                        If GlobalVariables.tax_ok0 Then
                            If ac_tax.Checked = False Then
                                If k_tax.Checked = True Then
                                    ' Tax reads sf_a_total back from the row, so it is computed
                                    ' from the stored value. Example: 90 at 15 gives 13.5.
                                    row2("sf_tax") = row2("sf_a_total") * k_tax_valu.Text / 100
                                Else
                                    row2("sf_tax") = 0
                                End If
                            Else
                                If ac_tax.Checked = True Then
                                    row2("sf_tax") = 0
                                End If
                            End If
                        Else
                            row2("sf_tax") = 0
                        End If
                        row2("sf_total") = row2("sf_a_total") + row2("sf_tax")

                        Select Case GlobalVariables.u_p_cost
                            Case "1"
                                row2("sf_cost") = NZ(DLookup("k_uint_puy", "f_in", "k_code='" & QuoteSqlLiteral(k_n_nom0.Text) & "' and k_unit_name ='" & QuoteSqlLiteral(k_unit_name0.Text) & "'")) * row2("sf_count")
                            Case "2"
                                row2("sf_cost") = NZ(DLast("oto", "sf_cost", "sub_purch", "sf_k_code='" & QuoteSqlLiteral(k_n_nom0.Text) & "' and sf_k_unit_name='" & QuoteSqlLiteral(k_unit_name0.Text) & "'")) * row2("sf_count")
                            Case "3"
                                Dim pr As Double
                                pr = 0
                                ' The branch choice subtracts ssm from chk_raseed, but the stop
                                ' threshold in the loop below does not.
                                If Val(NZ(chk_raseed.Text) - Val(ssm.Text)) < 1 Then
                                    row2("sf_cost") = NZ(DLookup("k_uint_puy", "f_in", "k_code='" & QuoteSqlLiteral(k_n_nom0.Text) & "' and k_unit_name ='" & QuoteSqlLiteral(k_unit_name0.Text) & "'")) * row2("sf_count")

                                ElseIf Val(NZ(chk_raseed.Text) - Val(ssm.Text)) >= 1 Then

                                    Dim str(1) As String
                                    str(0) = ""
                                    str(0) = "SELECT * from p_avrg "
                                    str(0) = str(0) & " WHERE sf_k_code = @sf_k_code And sf_k_unit_name = @sf_k_unit_name"
                                    str(0) = str(0) & " Order By fs_date DESC"

                                    Conn.Open()
                                    Dim cmd5v As New SqlCommand(str(0), Conn)
                                    cmd5v.Parameters.AddWithValue("@sf_k_code", k_n_nom0.Text)
                                    cmd5v.Parameters.AddWithValue("@sf_k_unit_name", k_unit_name0.Text)
                                    Dim da5v As New SqlDataAdapter(cmd5v)
                                    Dim DSet5v As New DataSet
                                    Try
                                        da5v.Fill(DSet5v, "Tablev")
                                    Finally
                                        Conn.Close()
                                    End Try
                                    Dim ii As Integer = 0
                                    Dim tot1 As Double = 0
                                    Dim tot11 As Double = 0
                                    For ii = 0 To DSet5v.Tables(0).Rows.Count - 1
                                        tot11 = tot11 + (Val(DSet5v.Tables(0).Rows(ii)("sf_cost").ToString) * Val(DSet5v.Tables(0).Rows(ii)("sf_count").ToString))
                                        tot1 = tot1 + Val(DSet5v.Tables(0).Rows(ii)("sf_count").ToString)

                                        pr = Math.Round(tot11 / tot1, 2)
                                        ' Here the loop stops once the counted quantity reaches
                                        ' chk_raseed alone, with no ssm subtracted, unlike both
                                        ' paths of the "new" case.
                                        If tot1 >= Val(chk_raseed.Text) - 0 Then
                                            Exit For
                                        End If
                                    Next
                                    ' The cost is the average times sf_count as already stored in
                                    ' this row.
                                    row2("sf_cost") = pr * row2("sf_count")
                                End If

                        End Select


                        ' Profit here is a_total - cost, with tax left out, as in the "new"
                        ' branch. Example: 90 - 60 = 30.00.
                        row2("sf_reph") = CDbl(row2("sf_a_total")) - CDbl(CDbl(row2("sf_cost")).ToString("#.00"))

                        ' serials and shohna get 0 in this path, where the "new" path writes empty
                        ' text.
                        row2("serials") = 0
                        row2("shohna") = 0
                        row2("tot") = tot0.Text
                        row2("fs_code") = fs_code.Text


                        ' Same exact code match as in the "new" branch. The model column is not
                        ' filled in this branch.
                        row2("wasf") = NZ(DLookup("wasf", "kinds", "k_code='" & QuoteSqlLiteral(k_n_nom0.Text) & "'"))
                        ' Adding the row to the table is the only write in this path. The loop
                        ' after it numbers column 0 of every grid row from 1.
                        .Rows.Add(row2)
                        For i As Integer = 0 To dg.RowCount - 1
                            dg.Rows(i).Cells(0).Value = i + 1
                        Next
                    End With
                Else
                    Dim i_r As New DataGridViewRow
                    i_r = dg.Rows(id)
                    ' Val(cell).ToString gives text, and + with a Double converts it back to a
                    ' number, so 4 + 2 is 6, not "42.00".
                    i_r.Cells("sf_count").Value = Val(countt.Text) + Val(i_r.Cells("sf_count").Value).ToString("#.00")
                    Dim khasm_p As Decimal = i_r.Cells("sf_khasm_c").Value
                    i_r.Cells("sf_b_total").Value = (Val(Val(countt.Text) * sale_p.Text) + CDbl(i_r.Cells("sf_b_total").Value)).ToString("#.00")
                    ' The added discount again uses the row's sf_khasm_p. Example: 50 * 10 / 100 +
                    ' 10 gives 15.
                    i_r.Cells("sf_khasm_c").Value = (Val(Val(countt.Text) * Val(sale_p.Text))) * Val(i_r.Cells("sf_khasm_p").Value) / 100 + Val(i_r.Cells("sf_khasm_c").Value).ToString("#.00")
                    ' The new after-discount total is the added gross, plus the old sf_a_total,
                    ' plus the old discount (khasm_p), minus the new discount. Example: an old
                    ' line of 4 at 25 with 10% has an after-discount total of 90. Adding 2 gives
                    ' 50 + 90 + 10 - 15 = 135.00.
                    i_r.Cells("sf_a_total").Value = (Val(Val(countt.Text) * Val(sale_p.Text)) + Val(i_r.Cells("sf_a_total").Value) + Convert.ToDouble(khasm_p) - Val(i_r.Cells("sf_khasm_c").Value)).ToString("#.00")
                    ' This value is only temporary; sf_total is overwritten once tax is known.
                    i_r.Cells("sf_total").Value = i_r.Cells("sf_a_total").Value
                    If GlobalVariables.tax_ok0 Then
                        If ac_tax.Checked = False Then
                            If k_tax.Checked = True Then
                                ' The tax base is b_total minus khasm_c, which matches the a_total
                                ' above: (150 - 15) * 15 / 100 gives "20.25".
                                i_r.Cells("sf_tax").Value = ((Val(i_r.Cells("sf_b_total").Value) - Val(i_r.Cells("sf_khasm_c").Value)) * Val(k_tax_valu.Text) / 100).ToString("#.00")
                            Else
                                i_r.Cells("sf_tax").Value = 0
                            End If
                        Else
                            If ac_tax.Checked = True Then
                                i_r.Cells("sf_tax").Value = 0
                            End If
                        End If
                    Else
                        i_r.Cells("sf_tax").Value = 0
                    End If
                    ' The grand total is gross plus tax minus discount: 150 + 20.25 - 15 gives
                    ' "155.25".
                    i_r.Cells("sf_total").Value = (CDbl(i_r.Cells("sf_b_total").Value) + CDbl(i_r.Cells("sf_tax").Value) - CDbl(i_r.Cells("sf_khasm_c").Value)).ToString("#.00")
                    Select Case GlobalVariables.u_p_cost
                        Case "1"
                            ' As in the other paths, cost covers the whole merged quantity using
                            ' the chosen cost mode.
                            i_r.Cells("sf_cost").Value = NZ(DLookup("k_uint_puy", "f_in", "k_code='" & QuoteSqlLiteral(k_n_nom0.Text) & "' and k_unit_name ='" & QuoteSqlLiteral(k_unit_name0.Text) & "'")) * Val(i_r.Cells("sf_count").Value)
                        Case "2"
                            i_r.Cells("sf_cost").Value = NZ(DLast("oto", "sf_cost", "sub_purch", "sf_k_code='" & QuoteSqlLiteral(k_n_nom0.Text) & "' and sf_k_unit_name='" & QuoteSqlLiteral(k_unit_name0.Text) & "'")) * Val(i_r.Cells("sf_count").Value)
                        Case "3"
                            Dim pr As Double
                            pr = 0
                            ' Mode "3" uses the f_in price below 1; otherwise it averages p_avrg
                            ' rows up to chk_raseed alone.
                            If Val(NZ(chk_raseed.Text) - Val(ssm.Text)) < 1 Then
                                i_r.Cells("sf_cost").Value = NZ(DLookup("k_uint_puy", "f_in", "k_code='" & QuoteSqlLiteral(k_n_nom0.Text) & "' and k_unit_name ='" & QuoteSqlLiteral(k_unit_name0.Text) & "'")) * Val(i_r.Cells("sf_count").Value)

                            ElseIf Val(NZ(chk_raseed.Text) - Val(ssm.Text)) >= 1 Then
                                Dim str(1) As String
                                str(0) = ""
                                str(0) = "SELECT * from p_avrg "
                                str(0) = str(0) & " WHERE sf_k_code = @sf_k_code And sf_k_unit_name = @sf_k_unit_name"
                                str(0) = str(0) & " Order By fs_date DESC"

                                Conn.Open()
                                Dim cmd5v As New SqlCommand(str(0), Conn)
                                cmd5v.Parameters.AddWithValue("@sf_k_code", k_n_nom0.Text)
                                cmd5v.Parameters.AddWithValue("@sf_k_unit_name", k_unit_name0.Text)
                                Dim da5v As New SqlDataAdapter(cmd5v)
                                Dim DSet5v As New DataSet
                                Try
                                    da5v.Fill(DSet5v, "Tablev")
                                Finally
                                    Conn.Close()
                                End Try
                                Dim ii As Integer = 0
                                Dim tot1 As Double = 0
                                Dim tot11 As Double = 0
                                For ii = 0 To DSet5v.Tables(0).Rows.Count - 1
                                    tot11 = tot11 + (Val(DSet5v.Tables(0).Rows(ii)("sf_cost").ToString) * Val(DSet5v.Tables(0).Rows(ii)("sf_count").ToString))
                                    tot1 = tot1 + Val(DSet5v.Tables(0).Rows(ii)("sf_count").ToString)

                                    pr = Math.Round(tot11 / tot1, 2)
                                    If tot1 >= Val(chk_raseed.Text) - 0 Then
                                        Exit For
                                    End If
                                Next
                                i_r.Cells("sf_cost").Value = pr * Val(i_r.Cells("sf_count").Value)
                            End If

                    End Select
                    ' Cost is rounded to two places before it is subtracted. Example: a_total 135
                    ' and cost 67.5 give 67.5.
                    i_r.Cells("sf_reph").Value = CDbl(i_r.Cells("sf_a_total").Value) - CDbl(CDbl(i_r.Cells("sf_cost").Value).ToString("#.00"))
                End If
                cleartxt()
                cleartxt()
                ' As in the "new" case, totals run after the merged or added line is in place.
                sum_all_invoice()
                kind_in.Close()
                dg.ClearSelection()
                ' An appended row is the last grid row, so its index is used for the dialog.
                If id = -1 Then id = dg.RowCount - 1
                If GlobalVariables.v_chk2 = "True" Then
                    kind_prop.Lbl1.Text = dg.Rows(id).Cells("sf_k_name").Value
                    kind_prop.serials.Text = dg.Rows(id).Cells("serials").Value
                    kind_prop.shohna.Text = dg.Rows(id).Cells("shohna").Value
                    kind_prop.wasf.Text = dg.Rows(id).Cells("wasf").Value
                    ' frm is set to "new" here as well, so kind_prop gets the same frm text from
                    ' both cases.
                    kind_prop.frm.Text = "new"
                    kind_prop.f.Text = "re_sale"

                    kind_prop.ShowDialog()
                End If
        End Select

    End Sub

    ''' <summary>
    ''' Doubles every single quote so the value can sit inside the '...' literals of the DLookup and
    ''' DLast criteria. Example: a'b becomes a''b, and Nothing becomes "".
    ''' </summary>
    Private Shared Function QuoteSqlLiteral(value As String) As String
        If value Is Nothing Then Return ""
        Return value.Replace("'", "''")
    End Function


End Class
