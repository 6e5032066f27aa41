Partial Public Class ard
    Inherits Form

    ''' <summary>
    ''' Adds the picked item to the quote. A "new" quote writes straight into the grid; an
    ''' "edit" quote adds rows to the sub_ard table instead. Afterwards every quote total is
    ''' recomputed from the grid.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' An empty item code means nothing was picked, so the user is sent back to the item
        ' box and nothing is added.
        If k_n_nom0.Text.Length = 0 Then
            msgbox_f0("  يرجى اختيار الصنف من قائمةالأصناف عن طريق  الضغط من لوحة المفاتيح على سهم لأسفل أو علامة المنظار على الشاشة")
            k_n_nom.Focus()
            Exit Sub
        End If

        Select Case hala.Text

            Case "new"

                Dim s_code As Integer
                Dim k_u_name As Integer
                ' Looks for an existing line whose "tot" column (index 17) matches this entry.
                ' -1 means no match, so a new line is added.
                s_code = checkGrid(tot0.Text, dg, 17)
                k_u_name = checkGrid(k_unit_name0.Text, dg, 3)
                Dim grid As DataGridView
                ' Line discount amount is count × price × percent / 100. For example 3 × 20 ×
                ' 10 / 100 = 6.00. A zero result formats as ".00", which Val reads back as 0.
                k_khasm0_c.Text = (Val(countt.Text) * Val(sale_p.Text) * Val(k_khasm0.Text) / 100).ToString("#.00")
                ' When repeats are switched off, every addition becomes its own line, even for
                ' an item already on the quote.
                If GlobalVariables.repet = False Then
                    s_code = -1
                End If
                If s_code = -1 Then
                    grid = dg
                    grid.Rows.Add()
                    ' Numbers the line by the grid's row count right after the row is added.
                    grid.Rows(grid.Rows.Count - 1).Cells("s").Value = dg.RowCount
                    grid.Rows(grid.Rows.Count - 1).Cells("sf_k_code").Value = k_n_nom0.Text
                    grid.Rows(grid.Rows.Count - 1).Cells("sf_k_name").Value = k_name0.Text
                    grid.Rows(grid.Rows.Count - 1).Cells("sf_k_unit_name").Value = k_unit_name0.Text
                    grid.Rows(grid.Rows.Count - 1).Cells("sf_raseed").Value = 0
                    grid.Rows(grid.Rows.Count - 1).Cells("sf_count").Value = countt.Text
                    grid.Rows(grid.Rows.Count - 1).Cells("sf_sale").Value = sale_p.Text
                    grid.Rows(grid.Rows.Count - 1).Cells("sf_sale").Value = sale_p.Text
                    grid.Rows(grid.Rows.Count - 1).Cells("sf_b_total").Value = Val(countt.Text) * Val(sale_p.Text)
                    grid.Rows(grid.Rows.Count - 1).Cells("sf_khasm_p").Value = k_khasm0.Text
                    grid.Rows(grid.Rows.Count - 1).Cells("sf_khasm_c").Value = k_khasm0_c.Text
                    ' After-discount total: 3 × 20 − 6 = 54.
                    grid.Rows(grid.Rows.Count - 1).Cells("sf_a_total").Value = Val(countt.Text) * Val(sale_p.Text) - Val(k_khasm0_c.Text)
                    ' Tax is charged only when tax is enabled globally, ac_tax is unchecked
                    ' and the item is taxable. Any other combination gives zero tax.
                    If GlobalVariables.tax_ok0 = True Then
                        If ac_tax.Checked = False Then
                            If k_tax.Checked = True Then
                                ' The tax rate is a percent of the after-discount total, so 54
                                ' at 15% gives 8.1.
                                grid.Rows(grid.Rows.Count - 1).Cells("sf_tax").Value = Val(grid.Rows(grid.Rows.Count - 1).Cells("sf_a_total").Value) * Val(k_tax_valu.Text) / 100
                            Else
                                grid.Rows(grid.Rows.Count - 1).Cells("sf_tax").Value = 0
                            End If
                        ElseIf ac_tax.Checked = True Then
                            grid.Rows(grid.Rows.Count - 1).Cells("sf_tax").Value = 0
                        End If
                    Else
                        grid.Rows(grid.Rows.Count - 1).Cells("sf_tax").Value = 0
                    End If
                    grid.Rows(grid.Rows.Count - 1).Cells("sf_total").Value = grid.Rows(grid.Rows.Count - 1).Cells("sf_a_total").Value + grid.Rows(grid.Rows.Count - 1).Cells("sf_tax").Value
                    ' The cost source depends on the u_p_cost setting. "1" uses the unit
                    ' purchase price in f_in, "2" uses DLast over sub_purch, and "3" uses the
                    ' purch_av average rounded to 2 places. Any other value leaves cost and
                    ' profit unset. Quotes are doubled so that a code or unit containing an
                    ' apostrophe stays inside the SQL literal.
                    Select Case GlobalVariables.u_p_cost
                        Case "1"
                            grid.Rows(grid.Rows.Count - 1).Cells("sf_cost").Value = NZ(DLookup("k_uint_puy", "f_in", "k_code='" + Replace(k_n_nom0.Text, "'", "''") + "' and k_unit_name ='" + Replace(k_unit_name0.Text, "'", "''") + "'")) * grid.Rows(grid.Rows.Count - 1).Cells("sf_count").Value
                            ' Profit is the after-discount total minus cost, so tax never
                            ' counts as profit.
                            grid.Rows(grid.Rows.Count - 1).Cells("sf_reph").Value = (CDbl(grid.Rows(grid.Rows.Count - 1).Cells("sf_a_total").Value) - CDbl(grid.Rows(grid.Rows.Count - 1).Cells("sf_cost").Value)).ToString("#.00")
                        Case "2"
                            grid.Rows(grid.Rows.Count - 1).Cells("sf_cost").Value = NZ(DLast("oto", "sf_cost", "sub_purch", "sf_k_code='" + Replace(k_n_nom0.Text, "'", "''") + "' and sf_k_unit_name='" + Replace(k_unit_name0.Text, "'", "''") + "'")) * grid.Rows(grid.Rows.Count - 1).Cells("sf_count").Value
                            grid.Rows(grid.Rows.Count - 1).Cells("sf_reph").Value = (CDbl(grid.Rows(grid.Rows.Count - 1).Cells("sf_a_total").Value) - CDbl(grid.Rows(grid.Rows.Count - 1).Cells("sf_cost").Value)).ToString("#.00")
                        Case "3"
                            grid.Rows(grid.Rows.Count - 1).Cells("sf_cost").Value = Math.Round(NZ(DLookup("av", "purch_av", "sf_k_code= '" + Replace(k_n_nom0.Text, "'", "''") + "' and sf_k_unit_name= '" + Replace(k_unit_name0.Text, "'", "''") + "'")), 2) * grid.Rows(grid.Rows.Count - 1).Cells("sf_count").Value
                            grid.Rows(grid.Rows.Count - 1).Cells("sf_reph").Value = (CDbl(grid.Rows(grid.Rows.Count - 1).Cells("sf_a_total").Value) - CDbl(grid.Rows(grid.Rows.Count - 1).Cells("sf_cost").Value)).ToString("#.00")
                    End Select
                    grid.Rows(grid.Rows.Count - 1).Cells("serials").Value = ""
                    grid.Rows(grid.Rows.Count - 1).Cells("shohna").Value = ""
                    grid.Rows(grid.Rows.Count - 1).Cells("tot").Value = tot0.Text
                    grid.Rows(grid.Rows.Count - 1).Cells("fs_code1").Value = fs_code.Text
                    ' Marks the row as added in this session.
                    grid.Rows(grid.Rows.Count - 1).Cells("setu").Value = "new"
                    ' Description and model are looked up by an exact match on the item code.
                    grid.Rows(grid.Rows.Count - 1).Cells("wasf").Value = NZ(DLookup("wasf", "kinds", "k_code = '" + Replace(k_n_nom0.Text, "'", "''") + "'"))
                    grid.Rows(grid.Rows.Count - 1).Cells("model").Value = NZ(DLookup("model", "kinds", "k_code = '" + Replace(k_n_nom0.Text, "'", "''") + "'"))
                Else
                    Dim row As New DataGridViewRow

                    ' Merge: the row variable is pointed at the existing grid row, so every
                    ' change below edits that line in place.
                    row = dg.Rows(s_code)

                    ' The entered quantity is added to the line's existing quantity.
                    row.Cells("sf_count").Value = CDbl(countt.Text) + CDbl(row.Cells("sf_count").Value)
                    Dim ghgf As Decimal = row.Cells("sf_khasm_c").Value
                    row.Cells("sf_b_total").Value = Val(Val(countt.Text) * CDbl(sale_p.Text)) + CDbl(row.Cells("sf_b_total").Value)
                    ' The added quantity is priced at the current sale price, but its discount
                    ' uses the percent already stored on the line, not the one just entered.
                    ' The line's stored sale price is left as it was.
                    row.Cells("sf_khasm_c").Value = Val(Val(countt.Text) * CDbl(sale_p.Text)) * row.Cells("sf_khasm_p").Value / 100 + CDbl(row.Cells("sf_khasm_c").Value)
                    Select Case GlobalVariables.u_p_cost
                        Case "1"
                            ' Cost is recomputed for the whole merged quantity at the current
                            ' unit cost, replacing the old cost.
                            row.Cells("sf_cost").Value = NZ(DLookup("k_uint_puy", "f_in", "k_code='" + Replace(k_n_nom0.Text, "'", "''") + "' and k_unit_name ='" + Replace(k_unit_name0.Text, "'", "''") + "'")) * CDbl(row.Cells("sf_count").Value)
                        Case "2"
                            row.Cells("sf_cost").Value = NZ(DLast("oto", "sf_cost", "sub_purch", "sf_k_code='" + Replace(k_n_nom0.Text, "'", "''") + "' and sf_k_unit_name='" + Replace(k_unit_name0.Text, "'", "''") + "'")) * CDbl(row.Cells("sf_count").Value)
                        Case "3"
                            row.Cells("sf_cost").Value = Math.Round(NZ(DLookup("av", "purch_av", "sf_k_code= '" + Replace(k_n_nom0.Text, "'", "''") + "' and sf_k_unit_name= '" + Replace(k_unit_name0.Text, "'", "''") + "'")), 2) * CDbl(row.Cells("sf_count").Value)
                    End Select
                    row.Cells("sf_a_total").Value = row.Cells("sf_b_total").Value - row.Cells("sf_khasm_c").Value
                    If GlobalVariables.tax_ok0 = True Then
                        If ac_tax.Checked = False Then
                            If k_tax.Checked = True Then
                                row.Cells("sf_tax").Value = row.Cells("sf_a_total").Value * k_tax_valu.Text / 100
                            Else
                                row.Cells("sf_tax").Value = 0
                            End If
                        ElseIf ac_tax.Checked = True Then
                            row.Cells("sf_tax").Value = 0
                        End If
                    Else
                        row.Cells("sf_tax").Value = 0
                    End If
                    row.Cells("sf_total").Value = (CDbl(row.Cells("sf_a_total").Value) + CDbl(row.Cells("sf_tax").Value)).ToString("#.00")
                    row.Cells("sf_reph").Value = (CDbl(row.Cells("sf_a_total").Value) - CDbl(row.Cells("sf_cost").Value)).ToString("#.00")
                End If
                cleartxt()

                ' gerTotal sums a column by position. 5, 7, 9, 11, 12, 13 and 14 must stay the
                ' count, before-discount total, discount, tax, line total, cost and profit
                ' columns in the order the new-line branch fills them.
                unit_count.Text = Val(gerTotal(dg, 5))

                ' Quote subtotal is the sum of before-discount totals minus the sum of line
                ' discounts.
                fs_total.Text = (Val(gerTotal(dg, 7)) - Val(gerTotal(dg, 9))).ToString("#.00")
                fs_safi.Text = (Val(fs_total.Text) - Val(NZ(fs_khasm_c.Text))).ToString("#.00")

                f_tax.Text = (Val(gerTotal(dg, 11))).ToString("#.00")
                ' Amount due is the sum of line totals, tax included, minus the quote-level
                ' discount in fs_khasm_c. For example 62.10 − 5 = 57.10.
                TotalAmount.Text = (Val(gerTotal(dg, 12)) - Val(NZ(fs_khasm_c.Text))).ToString("#.00")
                fs_safi_a.Text = Val(TotalAmount.Text).ToString("#.00")

                ' The quote-level discount also comes off the profit, since it is money not
                ' received.
                fs_reph.Text = (Val(gerTotal(dg, 14)) - Val(NZ(fs_khasm_c.Text))).ToString("#.00")

                ' Cash resets the amount paid to 0, so the balance equals the full amount due.
                ' Credit keeps whatever was entered as paid. Any other payment method leaves
                ' the balance untouched.
                If fs_pmethod.EditValue = "نقدي" Then
                    fs_madfo.Text = 0
                    fs_baki.Text = Val(NZ(fs_safi_a.Text) - NZ(fs_madfo.Text)).ToString("#.00")
                ElseIf fs_pmethod.EditValue = "آجل" Then
                    fs_baki.Text = Val(NZ(fs_safi_a.Text) - NZ(fs_madfo.Text)).ToString("#.00")
                End If

                ' Total cost of all lines.
                fs_tak.Text = Val(gerTotal(dg, 13))

                kind_in.Close()
                dg.ClearSelection()

                If s_code = -1 Then s_code = dg.RowCount - 1
                ' The setting is compared as the text "True".
                If GlobalVariables.v_chk2 = "True" Then
                    kind_prop.Lbl1.Text = (dg.Rows(s_code).Cells("sf_k_name").Value)
                    kind_prop.serials.Text = (dg.Rows(s_code).Cells("serials").Value)
                    kind_prop.shohna.Text = (dg.Rows(s_code).Cells("shohna").Value)
                    kind_prop.wasf.Text = (dg.Rows(s_code).Cells("wasf").Value)
                    kind_prop.frm.Text = "new"
                    kind_prop.f.Text = "ard"

                    kind_prop.ShowDialog()
                End If
            ' Edit mode: new lines go into the sub_ard table under this quote's id_ky rather
            ' than into grid rows directly.
            Case "edit"
                Dim k_code As Integer
                Dim k_u_name As Integer
                k_code = checkGrid(tot0.Text, dg, 17)
                k_u_name = checkGrid(k_unit_name0.Text, dg, 3)
                k_khasm0_c.Text = (Val(countt.Text) * Val(sale_p.Text) * Val(k_khasm0.Text) / 100).ToString("#.00")
                If GlobalVariables.repet = False Then
                    k_code = -1
                End If
                If k_code = -1 Then
                    ' A table row rather than a grid row is used here, so the grid picks the
                    ' line up from the table when the row is added.
                    Dim row As DataRow = DSet2.Tables("sub_ard").NewRow()
                    row("id_ky") = id_ky.Text
                    row("sf_k_code") = k_n_nom0.Text
                    row("sf_k_name") = k_name0.Text
                    row("sf_k_unit_name") = k_unit_name0.Text
                    ' Values are stored as two-decimal text. Zero formats as ".00".
                    row("sf_raseed") = Val(0).ToString("#.00")
                    row("sf_count") = Val(countt.Text).ToString("#.00")
                    row("sf_sale") = Val(sale_p.Text).ToString("#.00")
                    row("sf_b_total") = Val(countt.Text) * Val(sale_p.Text)
                    row("sf_khasm_p") = Val(k_khasm0.Text).ToString("#.00")
                    row("sf_khasm_c") = Val(k_khasm0_c.Text).ToString("#.00")
                    row("sf_a_total") = (Val(countt.Text) * Val(sale_p.Text) - CDbl(k_khasm0_c.Text)).ToString("#.00")

                    If GlobalVariables.tax_ok0 = True Then
                        If ac_tax.Checked = False Then
                            If k_tax.Checked = True Then
                                row("sf_tax") = row("sf_a_total") * k_tax_valu.Text / 100
                            Else
                                row("sf_tax") = 0
                            End If
                        ElseIf ac_tax.Checked = True Then
                            row("sf_tax") = 0
                        End If
                    Else
                        row("sf_tax") = 0
                    End If
                    row("sf_total") = row("sf_a_total") + row("sf_tax")
                    Select Case GlobalVariables.u_p_cost
                        Case "1"
                            row("sf_cost") = NZ(DLookup("k_uint_puy", "f_in", "k_code='" + Replace(k_n_nom0.Text, "'", "''") + "' and k_unit_name ='" + Replace(k_unit_name0.Text, "'", "''") + "'")) * row("sf_count")

                        Case "2"
                            row("sf_cost") = NZ(DLast("oto", "sf_cost", "sub_purch", "sf_k_code='" + Replace(k_n_nom0.Text, "'", "''") + "' and sf_k_unit_name='" + Replace(k_unit_name0.Text, "'", "''") + "'")) * row("sf_count")
                        Case "3"
                            row("sf_cost") = Math.Round(NZ(DLookup("av", "purch_av", "sf_k_code= '" + Replace(k_n_nom0.Text, "'", "''") + "' and sf_k_unit_name= '" + Replace(k_unit_name0.Text, "'", "''") + "'")), 2) * row("sf_count")
                    End Select
                    row("sf_reph") = CDbl(row("sf_a_total")) - CDbl(CDbl(row("sf_cost")).ToString("#.00"))
                    row("serials") = 0
                    row("shohna") = 0
                    row("tot") = tot0.Text
                    row("fs_code") = fs_code.Text
                    row("wasf") = NZ(DLookup("wasf", "kinds", "k_code = '" + Replace(k_n_nom0.Text, "'", "''") + "'"))
                    ' The row is added only after every column is filled, so the grid never
                    ' shows a half-built line.
                    DSet2.Tables("sub_ard").Rows.Add(row)
                    ' A row added through the table arrives without a serial, so all lines are
                    ' renumbered 1..n in column 0.
                    For num As Integer = 0 To dg.RowCount - 1 Step 1
                        dg.Rows(num).Cells(0).Value = num + 1
                    Next
                Else
                    Dim row As New DataGridViewRow
                    ' Merge in edit mode works on the existing grid row in place, as in the
                    ' new-quote branch.
                    row = dg.Rows(k_code)
                    row.Cells("sf_count").Value = Val(countt.Text) + Val(row.Cells("sf_count").Value).ToString("#.00")
                    Dim ghgf As Decimal = row.Cells("sf_khasm_c").Value
                    row.Cells("sf_b_total").Value = (Val(Val(countt.Text) * CDbl(sale_p.Text)) + CDbl(row.Cells("sf_b_total").Value)).ToString("#.00")
                    row.Cells("sf_khasm_c").Value = (Val(Val(Val(countt.Text) * Val(sale_p.Text))) * Val(row.Cells("sf_khasm_p").Value) / 100 + Val(row.Cells("sf_khasm_c").Value).ToString("#.00"))
                    row.Cells("sf_a_total").Value = ((Val(Val(countt.Text) * Val(sale_p.Text))) + Val(row.Cells("sf_a_total").Value) + Convert.ToDouble(ghgf) - Val(row.Cells("sf_khasm_c").Value)).ToString("#.00")
                    row.Cells("sf_total").Value = row.Cells("sf_a_total").Value
                    If GlobalVariables.tax_ok0 = True Then
                        If ac_tax.Checked = False Then
                            If k_tax.Checked = True Then
                                ' Tax is computed on before-discount total minus discount at
                                ' the item's rate, for example (60 − 6) × 15% = 8.10.
                                row.Cells("sf_tax").Value = ((Val(row.Cells("sf_b_total").Value) - Val(row.Cells("sf_khasm_c").Value)) * Val(k_tax_valu.Text) / 100).ToString("#.00")
                            Else
                                row.Cells("sf_tax").Value = 0
                            End If
                        ElseIf ac_tax.Checked = True Then
                            row.Cells("sf_tax").Value = 0
                        End If
                    Else
                        row.Cells("sf_tax").Value = 0
                    End If
                    ' Line total is before-discount total plus tax minus discount: 60 + 8.10 −
                    ' 6 = 62.10.
                    row.Cells("sf_total").Value = (CDbl(row.Cells("sf_b_total").Value) + CDbl(row.Cells("sf_tax").Value) - CDbl(row.Cells("sf_khasm_c").Value)).ToString("#.00")
                    Select Case GlobalVariables.u_p_cost
                        Case "1"
                            ' Cost again covers the full merged quantity at the current unit
                            ' cost.
                            row.Cells("sf_cost").Value = NZ(DLookup("k_uint_puy", "f_in", "k_code='" + Replace(k_n_nom0.Text, "'", "''") + "' and k_unit_name ='" + Replace(k_unit_name0.Text, "'", "''") + "'")) * Val(row.Cells("sf_count").Value)
                        Case "2"
                            row.Cells("sf_cost").Value = NZ(DLast("oto", "sf_cost", "sub_purch", "sf_k_code='" + Replace(k_n_nom0.Text, "'", "''") + "' and sf_k_unit_name='" + Replace(k_unit_name0.Text, "'", "''") + "'")) * Val(row.Cells("sf_count").Value)
                        Case "3"
                            row.Cells("sf_cost").Value = Math.Round(NZ(DLookup("av", "purch_av", "sf_k_code= '" + Replace(k_n_nom0.Text, "'", "''") + "' and sf_k_unit_name= '" + Replace(k_unit_name0.Text, "'", "''") + "'")), 2) * Val(row.Cells("sf_count").Value)
                    End Select
                    row.Cells("sf_reph").Value = CDbl(row.Cells("sf_a_total").Value) - CDbl(CDbl(row.Cells("sf_cost").Value).ToString("#.00"))

                End If

                cleartxt()

                cleartxt()

                ' The totals below repeat the new-quote recalculation and read only the grid
                ' and the quote-level fields.
                unit_count.Text = Val(gerTotal(dg, 5))

                fs_total.Text = (Val(gerTotal(dg, 7)) - Val(gerTotal(dg, 9))).ToString("#.00")
                fs_safi.Text = (Val(fs_total.Text) - Val(NZ(fs_khasm_c.Text))).ToString("#.00")

                f_tax.Text = (Val(gerTotal(dg, 11))).ToString("#.00")
                TotalAmount.Text = (Val(gerTotal(dg, 12)) - Val(NZ(fs_khasm_c.Text))).ToString("#.00")
                fs_safi_a.Text = Val(TotalAmount.Text).ToString("#.00")

                fs_reph.Text = (Val(gerTotal(dg, 14)) - Val(NZ(fs_khasm_c.Text))).ToString("#.00")

                If fs_pmethod.EditValue = "نقدي" Then
                    fs_madfo.Text = 0
                    fs_baki.Text = Val(NZ(fs_safi_a.Text) - NZ(fs_madfo.Text)).ToString("#.00")
                ElseIf fs_pmethod.EditValue = "آجل" Then
                    fs_baki.Text = Val(NZ(fs_safi_a.Text) - NZ(fs_madfo.Text)).ToString("#.00")
                End If

                fs_tak.Text = Val(gerTotal(dg, 13))

                kind_in.Close()
                dg.ClearSelection()

                If k_code = -1 Then k_code = dg.RowCount - 1
                If GlobalVariables.v_chk2 = "True" Then
                    kind_prop.Lbl1.Text = (dg.Rows(k_code).Cells("sf_k_name").Value)
                    kind_prop.serials.Text = (dg.Rows(k_code).Cells("serials").Value)
                    kind_prop.shohna.Text = (dg.Rows(k_code).Cells("shohna").Value)
                    kind_prop.wasf.Text = (dg.Rows(k_code).Cells("wasf").Value)
                    kind_prop.frm.Text = "new"
                    kind_prop.f.Text = "ard"

                    kind_prop.ShowDialog()
                End If

        End Select

    End Sub

End Class
