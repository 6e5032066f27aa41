' Adds one item line to a sales invoice from the entry fields. It either appends a new line or,
' when the same item is already listed, adds the new quantity to that line. The "new" mode writes
' straight into the grid dg. The "edit" mode adds new lines as rows of DSet2's sf_sale table and
' merges repeats into the matching grid row. Each path works out the gross amount, discount, net,
' tax, total, cost and profit for the line. Cost comes from one of three modes chosen by u_p_cost,
' and mode 3 reads purchase history through the shared connection Conn. Every path ends by
' clearing the inputs and recalculating the invoice totals.
Imports System.Data.SqlClient
Partial Public Class touch
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Chooses the path from the text in hala. Any value other than "new" or "edit" does nothing.
    ''' Both paths read the quantity from countt, the unit price from sale_p and the discount
    ''' percent from k_khasm0, and Val turns empty or non-numeric text into 0.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Select Case hala.Text
            Case "new"
                ' b is the index of the matching grid row that checkGrid returns for tot0 and
                ' column 17, and -1 means there is no match. q is computed but never read.
                Dim b = checkGrid(tot0.Text, dg, 17), q = checkGrid(k_unit_name0.Text, dg, 3)
                ' The discount amount is the gross times the percent over 100. For example, 3 × 10
                ' at 5% gives 1.5, stored as "1.50". With the "#.00" format a zero comes out as
                ' ".00", which Val still reads as 0.
                k_khasm0_c.Text = ((Val(countt.Text) * Val(sale_p.Text)) * Val(k_khasm0.Text) / 100).ToString("#.00")
                ' When repet is off, duplicates are never merged, so every click appends a new
                ' line.
                If Not repet Then b = -1
                If b = -1 Then
                    With dg
                        .Rows.Add()
                        ' The serial number is the row count taken after Add, so the new last row
                        ' gets the next number.
                        .Rows(.Rows.Count - 1).Cells("s").Value = dg.RowCount
                        '--------
                        .Rows(.Rows.Count - 1).Cells("sf_k_code").Value = k_n_nom0.Text
                        .Rows(.Rows.Count - 1).Cells("sf_k_name").Value = k_name0.Text
                        .Rows(.Rows.Count - 1).Cells("sf_k_unit_name").Value = k_unit_name0.Text
                        ' The balance column of a new line always starts at 0.
                        .Rows(.Rows.Count - 1).Cells("sf_raseed").Value = 0
                        .Rows(.Rows.Count - 1).Cells("sf_count").Value = countt.Text
                        '--------
                        .Rows(.Rows.Count - 1).Cells("sf_sale").Value = sale_p.Text
                        ' The gross amount is quantity × price. Net is gross minus the discount
                        ' amount, and tax and total are built on net.
                        .Rows(.Rows.Count - 1).Cells("sf_b_total").Value = Val(countt.Text) * Val(sale_p.Text)
                        '--------
                        .Rows(.Rows.Count - 1).Cells("sf_khasm_p").Value = k_khasm0.Text
                        .Rows(.Rows.Count - 1).Cells("sf_khasm_c").Value = k_khasm0_c.Text
                        '--------
                        .Rows(.Rows.Count - 1).Cells("sf_a_total").Value = (Val(countt.Text) * Val(sale_p.Text)) - Val(k_khasm0_c.Text)
                        '--------
                        If tax_ok0 = True Then
                            ' Tax is charged only when tax_ok0 is true, ac_tax is unchecked and
                            ' k_tax is checked. Every other combination writes 0.
                            If ac_tax.Checked = False Then
                                If k_tax.Checked = True Then
                                    ' Tax is net × rate / 100. For example, a net of 28.50 at a
                                    ' rate of 14 gives 3.99.
                                    .Rows(.Rows.Count - 1).Cells("sf_tax").Value = (Val(.Rows(.Rows.Count - 1).Cells("sf_a_total").Value) * Val(k_tax_valu.Text)) / 100
                                    '---------
                                Else
                                    .Rows(.Rows.Count - 1).Cells("sf_tax").Value = 0
                                    '---------
                                End If
                            Else
                                If ac_tax.Checked = True Then
                                    .Rows(.Rows.Count - 1).Cells("sf_tax").Value = 0
                                End If
                            End If
                        Else
                            .Rows(.Rows.Count - 1).Cells("sf_tax").Value = 0
                        End If
                        ' The total is net plus tax, and both cells hold numbers at this point, so
                        ' the + adds them rather than joining text.
                        .Rows(.Rows.Count - 1).Cells("sf_total").Value = .Rows(.Rows.Count - 1).Cells("sf_a_total").Value + .Rows(.Rows.Count - 1).Cells("sf_tax").Value
                        ' u_p_cost picks how the line cost is priced: "1" uses the unit price from
                        ' f_in, "2" uses the last sf_cost in sub_purch, and "3" uses a weighted
                        ' average of recent purchases. Any other value leaves the cost and profit
                        ' cells unset.
                        Select Case u_p_cost
                            Case "1"
                                ' This is the f_in unit price for this item code and unit, or 0
                                ' through NZ when there is none, multiplied by the line quantity.
                                ' SqlText doubles any quotes so the code text stays inside the
                                ' criteria literal.
                                .Rows(.Rows.Count - 1).Cells("sf_cost").Value = NZ(DLookup("k_uint_puy", "f_in", "k_code='" & SqlText(k_n_nom0.Text) & "' and k_unit_name ='" & SqlText(k_unit_name0.Text) & "'")) * Me.dg.Rows(.Rows.Count - 1).Cells("sf_count").Value
                                '*************************************************************************************************
                                .Rows(.Rows.Count - 1).Cells("sf_reph").Value = (CDbl(.Rows(.Rows.Count - 1).Cells("sf_a_total").Value) - CDbl(.Rows(.Rows.Count - 1).Cells("sf_cost").Value)).ToString("#.00")
                            Case "2"
                                ' This is the last sf_cost for this item and unit in sub_purch, as
                                ' DLast returns it, times the quantity.
                                .Rows(.Rows.Count - 1).Cells("sf_cost").Value = NZ(DLast("oto", "sf_cost", "sub_purch", "sf_k_code='" & SqlText(k_n_nom0.Text) & "' and sf_k_unit_name='" & SqlText(k_unit_name0.Text) & "'")) * Me.dg.Rows(.Rows.Count - 1).Cells("sf_count").Value
                                .Rows(.Rows.Count - 1).Cells("sf_reph").Value = (CDbl(.Rows(.Rows.Count - 1).Cells("sf_a_total").Value) - CDbl(.Rows(.Rows.Count - 1).Cells("sf_cost").Value)).ToString("#.00")
                            Case "3"
                                Dim t_tt As Double
                                t_tt = 0
                                ' When chk_raseed minus ssm is below 1, the f_in price is used as
                                ' in mode 1. Otherwise a weighted average is taken over enough
                                ' recent purchases to cover that difference.
                                If Val(NZ(chk_raseed.Text) - Val(ssm.Text)) < 1 Then
                                    .Rows(.Rows.Count - 1).Cells("sf_cost").Value = NZ(DLookup("k_uint_puy", "f_in", "k_code='" & SqlText(k_n_nom0.Text) & "' and k_unit_name ='" & SqlText(k_unit_name0.Text) & "'")) * Me.dg.Rows(.Rows.Count - 1).Cells("sf_count").Value
                                    .Rows(.Rows.Count - 1).Cells("sf_reph").Value = (CDbl(.Rows(.Rows.Count - 1).Cells("sf_a_total").Value) - CDbl(.Rows(.Rows.Count - 1).Cells("sf_cost").Value)).ToString("#.00")
                                ElseIf Val(NZ(chk_raseed.Text) - Val(ssm.Text)) >= 1 Then
                                    Dim sq_avg12 As String = ""
                                    sq_avg12 = "SELECT * from p_avrg "
                                    sq_avg12 &= " WHERE sf_k_code = @sf_k_code And sf_k_unit_name = @sf_k_unit_name"
                                    sq_avg12 &= " Order By fs_date DESC"
                                    ' Conn is shared and must be closed on entry, because opening
                                    ' an SqlConnection that is already open throws.
                                    Conn.Open()
                                    Dim cmad1v2 As SqlCommand = New SqlCommand(sq_avg12, Conn)
                                    cmad1v2.Parameters.AddWithValue("@sf_k_code", k_n_nom0.Text)
                                    cmad1v2.Parameters.AddWithValue("@sf_k_unit_name", k_unit_name0.Text)
                                    Dim sqlAdp122 As SqlDataAdapter = New SqlDataAdapter(cmad1v2)
                                    Dim dsv122 As DataSet = New DataSet()
                                    ' Finally closes the connection even when Fill throws. The
                                    ' exception still propagates and no line is added.
                                    Try
                                        sqlAdp122.Fill(dsv122, "Tablev")
                                    Finally
                                        Conn.Close()
                                    End Try
                                    Dim u As Integer, co, cco As Double
                                    u = 0
                                    co = 0
                                    cco = 0
                                    ' Rows come newest first. Cost × count and count are added up
                                    ' row by row until the count covers chk_raseed − ssm. For
                                    ' example, with rows (10, 4) and (12, 6) and a need of 8:
                                    ' after the first row the average is 40/4 = 10; after the
                                    ' second it is 112/10 = 11.20, and the loop stops.
                                    For u = 0 To dsv122.Tables(0).Rows.Count - 1
                                        cco += Val(dsv122.Tables(0).Rows(u)("sf_cost").ToString) * Val(dsv122.Tables(0).Rows(u)("sf_count").ToString)
                                        co += Val(dsv122.Tables(0).Rows(u)("sf_count").ToString)
                                        t_tt = Math.Round(cco / co, 2)
                                        If co >= Val(chk_raseed.Text) - Val(ssm.Text) Then
                                            Exit For
                                        End If
                                    Next
                                    ' When p_avrg has no rows, t_tt stays 0 and the cost becomes
                                    ' 0.
                                    .Rows(.Rows.Count - 1).Cells("sf_cost").Value = t_tt * Me.dg.Rows(.Rows.Count - 1).Cells("sf_count").Value
                                End If
                                ' Profit is net minus cost. Modes "1", "2" and "3" each set it, so
                                ' it always matches the cost just written.
                                .Rows(.Rows.Count - 1).Cells("sf_reph").Value = (CDbl(.Rows(.Rows.Count - 1).Cells("sf_a_total").Value) - CDbl(.Rows(.Rows.Count - 1).Cells("sf_cost").Value)).ToString("#.00")
                        End Select
                        '*********************************************************************************************
                        .Rows(.Rows.Count - 1).Cells("serials").Value = ""
                        .Rows(.Rows.Count - 1).Cells("shohna").Value = ""
                        .Rows(.Rows.Count - 1).Cells("tot").Value = tot0.Text
                        .Rows(.Rows.Count - 1).Cells("fs_code1").Value = fs_code.Text
                        ' The setu value "new" marks a grid line added in this mode.
                        .Rows(.Rows.Count - 1).Cells("setu").Value = "new"
                        ' Description and model are looked up by an exact match on the item code.
                        .Rows(.Rows.Count - 1).Cells("wasf").Value = NZ(DLookup("wasf", "kinds", "k_code = '" & SqlText(k_n_nom0.Text) & "'"))
                        ' The model uses the same exact-code lookup as the description, and NZ
                        ' makes a missing value an empty result.
                        .Rows(.Rows.Count - 1).Cells("model").Value = NZ(DLookup("model", "kinds", "k_code = '" & SqlText(k_n_nom0.Text) & "'"))
                        ' shamel is stored only as the text "True" or "False". A lookup that does
                        ' not compare equal to "True" is treated as "False".
                        If DLookup("shamel", "kinds", "k_code = '" & SqlText(k_n_nom0.Text) & "'") = "True" Then
                            .Rows(.Rows.Count - 1).Cells("shamel").Value = "True"
                        Else
                            .Rows(.Rows.Count - 1).Cells("shamel").Value = "False"
                        End If

                    End With
                Else
                    'in order not to repet the materials 
                    Dim myrow As New DataGridViewRow
                    Dim tta As Decimal
                    Dim ta As Double
                    ' This is the merge path: the existing row b is changed in place instead of
                    ' adding a line.
                    myrow = dg.Rows(b)
                    '------------
                    myrow.Cells("sf_count").Value = CDbl(countt.Text) + CDbl(myrow.Cells("sf_count").Value)
                    tta = myrow.Cells("sf_khasm_c").Value
                    myrow.Cells("sf_b_total").Value = Val(Val(countt.Text) * CDbl(sale_p.Text)) + CDbl(myrow.Cells("sf_b_total").Value)
                    ' The added discount uses the percent already stored on the row, not the one
                    ' typed in k_khasm0, and is added to the previous discount amount.
                    myrow.Cells("sf_khasm_c").Value = (((Val(Val(countt.Text) * CDbl(sale_p.Text)) * myrow.Cells("sf_khasm_p").Value) / 100) + CDbl(myrow.Cells("sf_khasm_c").Value))
                    Select Case u_p_cost
                        Case "1"
                            ' Cost is recomputed from scratch on the whole merged quantity, not
                            ' added to the old cost.
                            myrow.Cells("sf_cost").Value = NZ(DLookup("k_uint_puy", "f_in", "k_code='" & SqlText(k_n_nom0.Text) & "' and k_unit_name ='" & SqlText(k_unit_name0.Text) & "'")) * CDbl(myrow.Cells("sf_count").Value)
                        Case "2"
                            myrow.Cells("sf_cost").Value = NZ(DLast("oto", "sf_cost", "sub_purch", "sf_k_code='" & SqlText(k_n_nom0.Text) & "' and sf_k_unit_name='" & SqlText(k_unit_name0.Text) & "'")) * CDbl(myrow.Cells("sf_count").Value)
                        Case "3"
                            ta = 0
                            If Val(NZ(chk_raseed.Text) - Val(ssm.Text)) < 1 Then
                                myrow.Cells("sf_cost").Value = NZ(DLookup("k_uint_puy", "f_in", "k_code='" & SqlText(k_n_nom0.Text) & "' and k_unit_name ='" & SqlText(k_unit_name0.Text) & "'")) * CDbl(myrow.Cells("sf_count").Value)
                            ElseIf Val(NZ(chk_raseed.Text) - Val(ssm.Text)) >= 1 Then
                                Dim sq_avg12 As String = ""
                                sq_avg12 = "SELECT * from p_avrg "
                                sq_avg12 &= " WHERE sf_k_code = @sf_k_code And sf_k_unit_name = @sf_k_unit_name"
                                sq_avg12 &= " Order By fs_date DESC"
                                Conn.Open()
                                Dim cmad1v2 As SqlCommand = New SqlCommand(sq_avg12, Conn)
                                cmad1v2.Parameters.AddWithValue("@sf_k_code", k_n_nom0.Text)
                                cmad1v2.Parameters.AddWithValue("@sf_k_unit_name", k_unit_name0.Text)
                                Dim sqlAdp122 As SqlDataAdapter = New SqlDataAdapter(cmad1v2)
                                Dim dsv122 As DataSet = New DataSet()
                                Try
                                    sqlAdp122.Fill(dsv122, "Tablev")
                                Finally
                                    Conn.Close()
                                End Try
                                Dim u As Integer, co, cco As Double
                                u = 0
                                co = 0
                                cco = 0
                                For u = 0 To dsv122.Tables(0).Rows.Count - 1
                                    cco += Val(dsv122.Tables(0).Rows(u)("sf_cost").ToString) * Val(dsv122.Tables(0).Rows(u)("sf_count").ToString)
                                    co += Val(dsv122.Tables(0).Rows(u)("sf_count").ToString)
                                    ta = Math.Round(cco / co, 2)
                                    If co >= Val(chk_raseed.Text) - Val(ssm.Text) Then
                                        Exit For
                                    End If
                                Next
                                myrow.Cells("sf_cost").Value = ta * CDbl(myrow.Cells("sf_count").Value)
                            End If
                    End Select
                    '--------
                    myrow.Cells("sf_a_total").Value = myrow.Cells("sf_b_total").Value - myrow.Cells("sf_khasm_c").Value
                    '------------
                    'TAX
                    If tax_ok0 = True Then
                        If ac_tax.Checked = False Then
                            If k_tax.Checked = True Then
                                ' Tax is recomputed on the merged net, so it replaces the old tax
                                ' instead of adding to it.
                                myrow.Cells("sf_tax").Value = myrow.Cells("sf_a_total").Value * k_tax_valu.Text / 100
                            Else
                                myrow.Cells("sf_tax").Value = 0
                            End If
                        Else
                            If ac_tax.Checked = True Then
                                myrow.Cells("sf_tax").Value = 0
                            End If
                        End If
                    Else
                        myrow.Cells("sf_tax").Value = 0
                    End If
                    ' The total is the merged net plus tax, formatted to two decimals.
                    myrow.Cells("sf_total").Value = (CDbl(myrow.Cells("sf_a_total").Value) + CDbl(myrow.Cells("sf_tax").Value)).ToString("#.00")
                    '***************************************************************************************************
                    myrow.Cells("sf_reph").Value = (CDbl(myrow.Cells("sf_a_total").Value) - CDbl(myrow.Cells("sf_cost").Value)).ToString("#.00")
                    '***************************************************************************************************
                    If DLookup("shamel", "kinds", "k_code = '" & SqlText(k_n_nom0.Text) & "'") = "True" Then
                        myrow.Cells("shamel").Value = "True"
                    Else
                        myrow.Cells("shamel").Value = "False"
                    End If
                End If
                ' Both "new" paths end by clearing the inputs, recomputing the invoice totals with
                ' sum_all_invoice, closing kind_in and clearing the grid selection.
                cleartxt()
                sum_all_invoice()
                kind_in.Close()
                dg.ClearSelection()
            ' The edit mode works on an invoice loaded for change. New lines go into the sf_sale
            ' table of DSet2, while repeats are merged into the grid row directly.
            Case "edit"
                Dim p = checkGrid(tot0.Text, dg, 17), q = checkGrid(k_unit_name0.Text, dg, 3)
                k_khasm0_c.Text = ((Val(countt.Text) * Val(sale_p.Text)) * Val(k_khasm0.Text) / 100).ToString("#.00")
                ' As in "new", turning repet off makes every line a separate addition.
                If Not repet Then p = -1
                If p = -1 Then
                    ' The row is built from the sf_sale table's schema and carries id_ky, so it
                    ' belongs to the invoice being edited.
                    Dim xrow As DataRow = DSet2.Tables("sf_sale").NewRow()
                    xrow("id_ky") = id_ky.Text
                    xrow("sf_k_code") = k_n_nom0.Text
                    xrow("sf_k_name") = k_name0.Text
                    xrow("sf_k_unit_name") = k_unit_name0.Text
                    ' Most amounts are written as text formatted "#.00", so later arithmetic on
                    ' these fields relies on VB converting the text back to numbers.
                    xrow("sf_raseed") = Val(0).ToString("#.00")
                    xrow("sf_count") = Val(countt.Text).ToString("#.00")
                    '--------
                    xrow("sf_sale") = Val(sale_p.Text).ToString("#.00")
                    xrow("sf_b_total") = Val(countt.Text) * Val(sale_p.Text)
                    '--------
                    xrow("sf_khasm_p") = Val(k_khasm0.Text).ToString("#.00")
                    xrow("sf_khasm_c") = Val(k_khasm0_c.Text).ToString("#.00")
                    '--------

                    xrow("sf_a_total") = ((Val(countt.Text) * Val(sale_p.Text)) - k_khasm0_c.Text).ToString("#.00")
                    '--------
                    If tax_ok0 = True Then
                        If ac_tax.Checked = False Then
                            If k_tax.Checked = True Then
                                ' This is the same tax rule as above, applied to the net value
                                ' just stored in the row.
                                xrow("sf_tax") = xrow("sf_a_total") * k_tax_valu.Text / 100
                                '---------
                            Else
                                xrow("sf_tax") = 0
                                '---------
                            End If
                        Else
                            If ac_tax.Checked = True Then
                                xrow("sf_tax") = 0
                            End If
                        End If
                    Else
                        xrow("sf_tax") = 0
                    End If
                    ' The total is net plus tax, read back from the row fields.
                    xrow("sf_total") = (xrow("sf_a_total") + xrow("sf_tax"))
                    Select Case u_p_cost
                        Case "1"
                            xrow("sf_cost") = NZ(DLookup("k_uint_puy", "f_in", "k_code='" & SqlText(k_n_nom0.Text) & "' and k_unit_name ='" & SqlText(k_unit_name0.Text) & "'")) * xrow("sf_count")
                        Case "2"
                            xrow("sf_cost") = NZ(DLast("oto", "sf_cost", "sub_purch", "sf_k_code='" & SqlText(k_n_nom0.Text) & "' and sf_k_unit_name='" & SqlText(k_unit_name0.Text) & "'")) * xrow("sf_count")
                        Case "3"
                            Dim t_tt As Double
                            t_tt = 0
                            ' The cost modes match the add path, but in mode 3 the stop test below
                            ' compares against chk_raseed alone, while the choice of branch here
                            ' still subtracts ssm.
                            If Val(NZ(chk_raseed.Text) - Val(ssm.Text)) < 1 Then
                                xrow("sf_cost") = NZ(DLookup("k_uint_puy", "f_in", "k_code='" & SqlText(k_n_nom0.Text) & "' and k_unit_name ='" & SqlText(k_unit_name0.Text) & "'")) * xrow("sf_count")
                            ElseIf Val(NZ(chk_raseed.Text) - Val(ssm.Text)) >= 1 Then
                                Dim sq_avg12 As String = ""
                                sq_avg12 = "SELECT * from p_avrg "
                                sq_avg12 &= " WHERE sf_k_code = @sf_k_code And sf_k_unit_name = @sf_k_unit_name"
                                sq_avg12 &= " Order By fs_date DESC"
                                Conn.Open()
                                Dim cmad1v2 As SqlCommand = New SqlCommand(sq_avg12, Conn)
                                cmad1v2.Parameters.AddWithValue("@sf_k_code", k_n_nom0.Text)
                                cmad1v2.Parameters.AddWithValue("@sf_k_unit_name", k_unit_name0.Text)
                                Dim sqlAdp122 As SqlDataAdapter = New SqlDataAdapter(cmad1v2)
                                Dim dsv122 As DataSet = New DataSet()
                                Try
                                    sqlAdp122.Fill(dsv122, "Tablev")
                                Finally
                                    Conn.Close()
                                End Try
                                Dim u As Integer, co, cco As Double
                                u = 0
                                co = 0
                                cco = 0
                                For u = 0 To dsv122.Tables(0).Rows.Count - 1
                                    cco += Val(dsv122.Tables(0).Rows(u)("sf_cost").ToString) * Val(dsv122.Tables(0).Rows(u)("sf_count").ToString)
                                    co += Val(dsv122.Tables(0).Rows(u)("sf_count").ToString)
                                    t_tt = Math.Round(cco / co, 2)
                                    ' The loop stops once the added count reaches chk_raseed. For
                                    ' example, with chk_raseed 5 and rows of 3 and 4, it stops
                                    ' after the second row.
                                    If co >= Val(chk_raseed.Text) - 0 Then
                                        Exit For
                                    End If
                                Next
                                ' With no p_avrg rows the average stays 0, so the cost is 0.
                                xrow("sf_cost") = t_tt * xrow("sf_count")
                            End If
                    End Select
                    '--------------
                    xrow("sf_reph") = CDbl(xrow("sf_a_total")) - CDbl(CDbl(xrow("sf_cost")).ToString("#.00"))
                    '*********************************************************************************************
                    '********************************************************
                    xrow("serials") = 0
                    ' serials and shohna start at 0 here, where the "new" path sets them to empty
                    ' text.
                    xrow("shohna") = 0
                    xrow("tot") = tot0.Text
                    xrow("fs_code") = fs_code.Text
                    xrow("wasf") = NZ(DLookup("wasf", "kinds", "k_code = '" & SqlText(k_n_nom0.Text) & "'"))
                    xrow("shamel") = NZ(DLookup("shamel", "kinds", "k_code = '" & SqlText(k_n_nom0.Text) & "'"))
                    ' The NZ value written just above is replaced by the normalized "True"/"False"
                    ' text.
                    If DLookup("shamel", "kinds", "k_code = '" & SqlText(k_n_nom0.Text) & "'") = "True" Then
                        xrow("shamel") = "True"
                    Else
                        xrow("shamel") = "False"
                    End If
                    ' The row is only added to the table after all its fields are set. The loop
                    ' then renumbers column 0 of dg from 1.
                    DSet2.Tables("sf_sale").Rows.Add(xrow)
                    For i As Integer = 0 To dg.RowCount - 1
                        dg.Rows(i).Cells(0).Value = i + 1
                    Next

                Else
                    '******************************************************************************************************
                    'in order not to repet the materials 
                    Dim myrow As New DataGridViewRow
                    Dim tta As Decimal
                    ' This is the merge path for edit mode: grid row p takes the extra quantity.
                    myrow = dg.Rows(p)
                    '------------
                    myrow.Cells("sf_count").Value = Val(countt.Text) + CDbl(Val(myrow.Cells("sf_count").Value).ToString("#.00"))
                    ' tta keeps the discount amount from before the merge so the old net can be
                    ' rebuilt. For example, with gross 100, discount 10 and net 90, adding 2 × 10
                    ' at the row's 10% gives a discount of 12 and a net of 20 + 90 + 10 − 12 =
                    ' 108, which equals 120 − 12.
                    tta = myrow.Cells("sf_khasm_c").Value
                    myrow.Cells("sf_b_total").Value = (Val(Val(countt.Text) * CDbl(sale_p.Text)) + CDbl(myrow.Cells("sf_b_total").Value)).ToString("#.00")
                    myrow.Cells("sf_khasm_c").Value = ((Val(Val(Val(countt.Text) * Val(sale_p.Text)))) * Val(myrow.Cells("sf_khasm_p").Value)) / 100 + CDbl(Val(myrow.Cells("sf_khasm_c").Value).ToString("#.00"))
                    '--------
                    myrow.Cells("sf_a_total").Value = (Val(Val(countt.Text) * Val(sale_p.Text)) + Val(myrow.Cells("sf_a_total").Value) + CDbl(tta) - Val(myrow.Cells("sf_khasm_c").Value)).ToString("#.00")
                    ' This total is only a placeholder. It is replaced below once tax is known.
                    myrow.Cells("sf_total").Value = myrow.Cells("sf_a_total").Value
                    If tax_ok0 = True Then
                        If ac_tax.Checked = False Then
                            If k_tax.Checked = True Then
                                ' Tax is taken from gross minus discount, which equals the net
                                ' rebuilt above.
                                myrow.Cells("sf_tax").Value = ((Val(myrow.Cells("sf_b_total").Value) - Val(myrow.Cells("sf_khasm_c").Value)) * Val(k_tax_valu.Text) / 100).ToString("#.00")
                                '---------
                            Else
                                myrow.Cells("sf_tax").Value = 0
                                '---------
                            End If
                        Else
                            If ac_tax.Checked = True Then
                                myrow.Cells("sf_tax").Value = 0
                            End If
                        End If
                    Else
                        myrow.Cells("sf_tax").Value = 0
                    End If
                    ' The total is gross plus tax minus discount, the same value as net plus tax.
                    myrow.Cells("sf_total").Value = (CDbl(myrow.Cells("sf_b_total").Value) + CDbl(myrow.Cells("sf_tax").Value) - CDbl(myrow.Cells("sf_khasm_c").Value)).ToString("#.00")
                    Select Case u_p_cost
                        Case "1"
                            myrow.Cells("sf_cost").Value = NZ(DLookup("k_uint_puy", "f_in", "k_code='" & SqlText(k_n_nom0.Text) & "' and k_unit_name ='" & SqlText(k_unit_name0.Text) & "'")) * Val(myrow.Cells("sf_count").Value)
                        Case "2"
                            myrow.Cells("sf_cost").Value = NZ(DLast("oto", "sf_cost", "sub_purch", "sf_k_code='" & SqlText(k_n_nom0.Text) & "' and sf_k_unit_name='" & SqlText(k_unit_name0.Text) & "'")) * Val(myrow.Cells("sf_count").Value)
                        Case "3"
                            Dim tt As Double
                            tt = 0
                            If Val(NZ(chk_raseed.Text) - Val(ssm.Text)) < 1 Then
                                myrow.Cells("sf_cost").Value = NZ(DLookup("k_uint_puy", "f_in", "k_code='" & SqlText(k_n_nom0.Text) & "' and k_unit_name ='" & SqlText(k_unit_name0.Text) & "'")) * Val(myrow.Cells("sf_count").Value)
                            ElseIf Val(NZ(chk_raseed.Text) - Val(ssm.Text)) >= 1 Then
                                Dim sq_avg12 As String = ""
                                sq_avg12 = "SELECT * from p_avrg "
                                sq_avg12 &= " WHERE sf_k_code = @sf_k_code And sf_k_unit_name = @sf_k_unit_name"
                                sq_avg12 &= " Order By fs_date DESC"
                                Conn.Open()
                                Dim cmad1v2 As SqlCommand = New SqlCommand(sq_avg12, Conn)
                                cmad1v2.Parameters.AddWithValue("@sf_k_code", k_n_nom0.Text)
                                cmad1v2.Parameters.AddWithValue("@sf_k_unit_name", k_unit_name0.Text)
                                Dim sqlAdp122 As SqlDataAdapter = New SqlDataAdapter(cmad1v2)
                                Dim dsv122 As DataSet = New DataSet()
                                Try
                                    sqlAdp122.Fill(dsv122, "Tablev")
                                Finally
                                    Conn.Close()
                                End Try
                                Dim u As Integer, co, cco As Double
                                u = 0
                                co = 0
                                cco = 0
                                For u = 0 To dsv122.Tables(0).Rows.Count - 1
                                    cco += Val(dsv122.Tables(0).Rows(u)("sf_cost").ToString) * Val(dsv122.Tables(0).Rows(u)("sf_count").ToString)
                                    co += Val(dsv122.Tables(0).Rows(u)("sf_count").ToString)
                                    tt = Math.Round(cco / co, 2)
                                    ' As on the edit add path, the average stops once the count
                                    ' reaches chk_raseed, without subtracting ssm.
                                    If co >= Val(chk_raseed.Text) - 0 Then
                                        Exit For
                                    End If
                                Next
                                ' Cost covers the full merged quantity at the average price, or 0
                                ' when there is no history.
                                myrow.Cells("sf_cost").Value = tt * Val(myrow.Cells("sf_count").Value)
                            End If
                    End Select
                    '***************************************************************************************************
                    myrow.Cells("sf_reph").Value = CDbl(myrow.Cells("sf_a_total").Value) - CDbl(CDbl(myrow.Cells("sf_cost").Value).ToString("#.00"))
                    '***************************************************************************************************
                End If
                '*******
                cleartxt()
                '*******
                cleartxt()
                ' The totals are recomputed only after the line is in place, so sum_all_invoice
                ' sees the new or merged amounts.
                sum_all_invoice()
                kind_in.Close()
                dg.ClearSelection()
        End Select
    End Sub

    ''' <summary>
    ''' Doubles each single quote so the value can sit inside a quoted SQL literal in the lookup
    ''' criteria. For example, a'b becomes a''b. A Nothing value throws, because Replace is called
    ''' on it.
    ''' </summary>
    Private Shared Function SqlText(ByVal value As String) As String
        Return value.Replace("'", "''")
    End Function

End Class
