' Lets the user search one store's active items and push the chosen item into the screen whose
' name is in f.Text. fill_all_kinds queries f_in into ListView1, and kind_in_in reads that list
' back by subitem index, so the column order built there and the indexes used in kind_in_in must
' change together. A double-click or Enter calls kind_in_in. It writes code, name, unit, discount
' and tax fields into the target form's controls and picks a price by screen kind: sale tiers, the
' customer's last sale, a purchase cost, or a cost chosen by the g_cost property. It then closes
' the picker and moves focus on that screen. Up on the first row hands focus back to the caller's
' search box, and Button1 or F2 opens new_kind with the current search text.
Imports System.Data.SqlClient

''' <summary>
''' Item picker for the screen named in f. fill_all_kinds loads the matching rows, and kind_in_in
''' copies the chosen row into that screen's default form instance (for f_sale, the one shown);
''' a modal caller copies it itself.
''' </summary>
Public Class kind_in

    ''' <summary>
    ''' The three price columns (5, 6 and 7) hold k_unit_price1..3 from fill_all_kinds, so their
    ''' headers take the tier labels lbl_sale1..3 read through DLookup2 from prop. The header text
    ''' then matches the tier names the user sees elsewhere.
    ''' </summary>
    Private Sub kind_in_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ListView1.Columns(5).Text = DLookup2("lbl_sale1", "prop")
        ListView1.Columns(6).Text = DLookup2("lbl_sale2", "prop")
        ListView1.Columns(7).Text = DLookup2("lbl_sale3", "prop")
    End Sub
    ''' <summary>
    ''' Rebuilds ListView1 from f_in for the store in stor_name0 and the search text in s1. The list
    ''' is cleared first, so every call replaces the previous results rather than appending. The
    ''' column layout built here is the contract kind_in_in relies on: SubItems(n) always holds
    ''' Arr(n).
    ''' </summary>
    Sub fill_all_kinds()
        Try
            ListView1.Items.Clear()
            ' The connection is shared, and calling Open on a SqlConnection that is already open
            ' throws InvalidOperationException, so any open state is closed first.
            If Conn.State = ConnectionState.Open Then Conn.Close()
            Conn.Open()
            Dim sq As String = String.Empty
            ' Items marked stopk='False' in the chosen store are kept when s1 appears anywhere in
            ' the code, the name or k_Figure. With s1 empty the pattern becomes '%%', which
            ' matches every non-null value, so all active items of the store are listed. A row
            ' whose three columns are all NULL never matches, because LIKE on NULL is not true.
            sq = "SELECT * from f_in where stor_name=@stor_name  and stopk='False' and ( k_code like '%' + @s1 + '%' or k_name like '%' + @s1 + '%'  or k_Figure like '%' + @s1 + '%' )"
            Dim cmd As New SqlCommand(sq, Conn)
            ' Both the store name and the search text are bound as parameters, so quotes typed
            ' into s1 are compared literally and need no escaping here.
            cmd.Parameters.AddWithValue("@stor_name", stor_name0.Text)
            cmd.Parameters.AddWithValue("@s1", s1.Text)
            Dim da As New SqlDataAdapter(cmd)
            Dim ds As New DataSet
            ' The adapter opens nothing itself because Conn is already open; the results land in
            ' ds.Tables(0), which the loop reads.
            da.Fill(ds, "Table")
            Dim i, j As Integer
            i = 0
            j = 0
            ' With zero matching rows the loop body never runs and the list stays empty after the
            ' Clear above.
            For i = 0 To ds.Tables(0).Rows.Count - 1
                ' Twenty-one slots, indexes 0 to 20, one per list column. A fresh array per row is
                ' needed because the ListViewItem built from it keeps its own strings for that
                ' row.
                Dim Arr(20) As String
                Arr(0) = ds.Tables(0).Rows(i)("oto").ToString
                Arr(1) = ds.Tables(0).Rows(i)("k_code").ToString
                Arr(2) = ds.Tables(0).Rows(i)("k_name").ToString
                Arr(3) = ds.Tables(0).Rows(i)("k_unit_name").ToString
                ' Column 4 shows the stock balance raseed for display only; kind_in_in does not
                ' read subitem 4.
                Arr(4) = ds.Tables(0).Rows(i)("raseed").ToString
                ' Columns 5 to 7 are the three sale price tiers. kind_in_in picks one of them by
                ' the target screen's sale_price.SelectedIndex: index 0 gives column 5, 1 gives 6
                ' and 2 gives 7.
                Arr(5) = ds.Tables(0).Rows(i)("k_unit_price1").ToString
                Arr(6) = ds.Tables(0).Rows(i)("k_unit_price2").ToString
                Arr(7) = ds.Tables(0).Rows(i)("k_unit_price3").ToString
                Arr(8) = ds.Tables(0).Rows(i)("k_khasm").ToString
                Arr(9) = ds.Tables(0).Rows(i)("k_mainsale").ToString

                ' Columns 10 and 11 are always the text "0", because the integer 0 is converted
                ' when stored in the String array.
                Arr(10) = 0
                Arr(11) = 0
                Arr(12) = ds.Tables(0).Rows(i)("k_kind1").ToString
                Arr(13) = ds.Tables(0).Rows(i)("k_kind2").ToString
                Arr(14) = ds.Tables(0).Rows(i)("k_Figure").ToString
                ' Columns 15 and 18 both carry k_nosale; kind_in_in reads column 18 for the
                ' k_nosale checkbox on f_sale.
                Arr(15) = ds.Tables(0).Rows(i)("k_nosale").ToString
                Arr(16) = ds.Tables(0).Rows(i)("tax").ToString
                Arr(17) = ds.Tables(0).Rows(i)("k_tax_valu").ToString
                Arr(18) = ds.Tables(0).Rows(i)("k_nosale").ToString
                Arr(19) = ds.Tables(0).Rows(i)("kham01").ToString
                Arr(20) = ds.Tables(0).Rows(i)("kham02").ToString
                ' A ListViewItem built from a String array uses element 0 as the item's Text and
                ' each later element as SubItems(1), SubItems(2) and so on. That is why kind_in_in
                ' can read oto from .Text and k_code from SubItems(1).
                Dim stk As New ListViewItem(Arr)
                ListView1.Items.Add(stk)
            Next i
            Conn.Close()
        Catch ex As Exception
            Conn.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Runs the search again with the current store and s1 text.
    ''' </summary>
    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        fill_all_kinds()
    End Sub

    Private Sub s2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        fill_all_kinds()
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Doubles each single quote so the value can sit inside a '...' SQL literal, for example it's
    ''' becomes it''s. Nothing becomes an empty string so the concatenations in kind_in_in never see
    ''' a null.
    ''' </summary>
    Private Function QuoteText(ByVal value As String) As String
        If value Is Nothing Then Return String.Empty
        Return value.Replace("'", "''")
    End Function

    ''' <summary>
    ''' The open screen of that class the user sees: the active MDI child when it is one, else the
    ''' first visible one; Nothing when none is open. Sales invoices are opened with New f_sale.
    ''' </summary>
    Public Shared Function shown_form(ByVal name As String) As Form
        ' The first pass looks only at MDI containers. It returns the active child when its class
        ' name equals name exactly, so the screen the user is working in wins over any other open
        ' copy.
        For Each fm As Form In Application.OpenForms
            If fm.IsMdiContainer AndAlso fm.ActiveMdiChild IsNot Nothing AndAlso fm.ActiveMdiChild.GetType.Name = name Then Return fm.ActiveMdiChild
        Next
        ' The second pass takes the first visible form of that class in Application.OpenForms
        ' order. Hidden instances are skipped, so a form that was only created but never shown is
        ' not returned.
        For Each fm As Form In Application.OpenForms
            If fm.GetType.Name = name AndAlso fm.Visible Then Return fm
        Next
        Return Nothing
    End Function

    ''' <summary>
    ''' Copies the selected list row into the screen named by f.Text. Every branch needs a selected
    ''' row and does nothing without one. The branches share one pattern: set oto and k_code on the
    ''' picker itself, write name, unit and discount fields on the target, choose a price, close the
    ''' picker, then move focus on the target.
    ''' </summary>
    Sub kind_in_in()
        ' On a modal form, setting DialogResult ends ShowDialog with OK, which is what the modal
        ' caller checks. On a modeless picker it does not close anything; the Me.Close calls below
        ' do that.
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        ' A modal caller (f_sale, re_sale But7) fills itself from the list after ShowDialog.
        If Me.Modal Then Exit Sub
        ' The match is on exact text. A name not listed in any Case leaves every form untouched
        ' and the picker open.
        Select Case f.Text
            Case "f_sale"
                ' A local variable named f_sale shadows the default instance inside this branch.
                ' It points to the invoice the user can see, or to My.Forms.f_sale when shown_form
                ' finds none. Every f_sale reference below therefore writes into that one chosen
                ' instance.
                Dim f_sale As f_sale = If(shown_form("f_sale"), My.Forms.f_sale)
                ' With no selection the whole branch is skipped and the picker stays open.
                If ListView1.SelectedItems.Count > 0 Then
                    ' oto and k_code are controls on this picker, not on the target form.
                    ' k_code.Text is then reused below in the lookup criteria, in tot0 and in
                    ' k_n_nom0, so it must be set before those lines.
                    oto.Text = ListView1.SelectedItems(0).Text
                    k_code.Text = ListView1.SelectedItems(0).SubItems(1).Text
                    f_sale.k_name0.Text = ListView1.SelectedItems(0).SubItems(2).Text
                    f_sale.k_unit_name0.Text = ListView1.SelectedItems(0).SubItems(3).Text
                    Dim sss As Decimal
                    ' sss holds whatever DLast returns for this item code, this customer
                    ' (ac_code0) and this unit from sf_sale, converted to Decimal. Each value is
                    ' passed through QuoteText so a quote in a code or unit name cannot end the
                    ' SQL literal early.
                    sss = NZ(DLast("oto", "sf_sale", "last_sale_for_cust", "sf_k_code='" & QuoteText(k_code.Text) & "' and ac_code='" & QuoteText(f_sale.ac_code0.Text) & "' and sf_k_unit_name='" & QuoteText(f_sale.k_unit_name0.Text) & "'"))
                    ' The price is chosen in three ways. Without a customer code, the tier
                    ' selected in sale_price applies. With a customer and v_chk3 equal to "False",
                    ' the tier also applies. With a customer and any other v_chk3, the customer's
                    ' last price applies when sss is positive, and the tier applies when sss is 0.
                    If Not String.IsNullOrEmpty(f_sale.ac_code0.Text) Then
                        If v_chk3 = "False" Then
                            ' Only indexes 0, 1 and 2 have a Case. Index -1 (nothing selected) or
                            ' any higher index leaves sale_p as it was.
                            Select Case f_sale.sale_price.SelectedIndex
                                Case 0
                                    f_sale.sale_p.Text = ListView1.SelectedItems(0).SubItems(5).Text
                                Case 1
                                    f_sale.sale_p.Text = ListView1.SelectedItems(0).SubItems(6).Text
                                Case 2
                                    f_sale.sale_p.Text = ListView1.SelectedItems(0).SubItems(7).Text
                            End Select
                        Else
                            ' The same DLast criteria are evaluated again to fill sale_p. A
                            ' negative sss matches neither the > 0 nor the = 0 test, so sale_p is
                            ' left unchanged in that case.
                            If sss > 0 Then
                                f_sale.sale_p.Text = NZ(DLast("oto", "sf_sale", "last_sale_for_cust", "sf_k_code='" & QuoteText(k_code.Text) & "' and ac_code='" & QuoteText(f_sale.ac_code0.Text) & "' and sf_k_unit_name='" & QuoteText(f_sale.k_unit_name0.Text) & "'"))
                            ElseIf sss = 0 Then
                                Select Case f_sale.sale_price.SelectedIndex
                                    Case 0
                                        f_sale.sale_p.Text = ListView1.SelectedItems(0).SubItems(5).Text
                                    Case 1
                                        f_sale.sale_p.Text = ListView1.SelectedItems(0).SubItems(6).Text
                                    Case 2
                                        f_sale.sale_p.Text = ListView1.SelectedItems(0).SubItems(7).Text
                                End Select
                            End If
                        End If
                    Else
                        Select Case f_sale.sale_price.SelectedIndex
                            Case 0
                                f_sale.sale_p.Text = ListView1.SelectedItems(0).SubItems(5).Text
                            Case 1
                                f_sale.sale_p.Text = ListView1.SelectedItems(0).SubItems(6).Text
                            Case 2
                                f_sale.sale_p.Text = ListView1.SelectedItems(0).SubItems(7).Text
                        End Select
                    End If

                    f_sale.k_khasm0.Text = ListView1.SelectedItems(0).SubItems(8).Text
                    ' tot0 joins code and unit with a hyphen; code A12 with unit box gives
                    ' A12-box.
                    f_sale.tot0.Text = k_code.Text & "-" & ListView1.SelectedItems(0).SubItems(3).Text
                    f_sale.k_khasm0_c.Text = "0"
                    f_sale.k_n_nom.Text = ListView1.SelectedItems(0).SubItems(2).Text
                    f_sale.k_n_nom0.Text = k_code.Text
                    ' Assigning a String to Checked relies on Visual Basic converting it to
                    ' Boolean. Text such as True or False converts, while empty or other text
                    ' throws InvalidCastException here, after the fields above are already
                    ' written.
                    f_sale.k_tax.Checked = ListView1.SelectedItems(0).SubItems(16).Text
                    f_sale.k_tax_valu.Text = ListView1.SelectedItems(0).SubItems(17).Text
                    ' Only the f_sale branch copies k_nosale, and it reads the duplicate in column
                    ' 18.
                    f_sale.k_nosale.Checked = ListView1.SelectedItems(0).SubItems(18).Text
                    ' The picker closes first, and then the quantity box countt on the invoice
                    ' gets focus as the default next field.
                    Me.Close()
                    f_sale.countt.Focus()
                    ' When ChkB1 is ticked, the invoice's Button1 click handler runs at once and
                    ' focus goes back to the search box k_n_nom instead of countt.
                    If f_sale.ChkB1.Checked = True Then
                        f_sale.Button1.PerformClick()
                        f_sale.k_n_nom.Focus()
                    End If
                End If
            ' The touch screen always gets tier 1 (column 5) as its price. No customer or
            ' last-sale rule applies here, and k_nosale is not copied.
            Case "touch"
                If ListView1.SelectedItems.Count > 0 Then
                    oto.Text = ListView1.SelectedItems(0).Text
                    k_code.Text = ListView1.SelectedItems(0).SubItems(1).Text
                    touch.k_name0.Text = ListView1.SelectedItems(0).SubItems(2).Text
                    touch.k_unit_name0.Text = ListView1.SelectedItems(0).SubItems(3).Text
                    touch.sale_p.Text = ListView1.SelectedItems(0).SubItems(5).Text
                    touch.k_khasm0.Text = ListView1.SelectedItems(0).SubItems(8).Text
                    touch.tot0.Text = k_code.Text & "-" & ListView1.SelectedItems(0).SubItems(3).Text
                    touch.k_khasm0_c.Text = "0"
                    touch.k_n_nom.Text = ListView1.SelectedItems(0).SubItems(2).Text
                    touch.k_n_nom0.Text = k_code.Text
                    touch.k_tax.Checked = ListView1.SelectedItems(0).SubItems(16).Text
                    touch.k_tax_valu.Text = ListView1.SelectedItems(0).SubItems(17).Text
                    Me.Close()
                    touch.countt.Focus()
                    If touch.ChkB1.Checked = True Then
                        touch.Button1.PerformClick()
                        touch.k_n_nom.Focus()
                    End If
                End If
            ' The purchase screen skips the sale tiers. Its price comes from k_uint_puy in f_in,
            ' and sale_p2 carries tier 1, both looked up by code and unit.
            Case "f_purch"
                If ListView1.SelectedItems.Count > 0 Then
                    oto.Text = ListView1.SelectedItems(0).Text
                    k_code.Text = ListView1.SelectedItems(0).SubItems(1).Text
                    f_purch.k_name0.Text = ListView1.SelectedItems(0).SubItems(2).Text
                    f_purch.k_unit_name0.Text = ListView1.SelectedItems(0).SubItems(3).Text
                    If Not String.IsNullOrEmpty(f_purch.ac_code0.Text) Then
                        ' sale_p always ends up holding the k_uint_puy lookup below, whether or
                        ' not a supplier code is present.
                        f_purch.sale_p.Text = 0
                    End If
                    f_purch.k_khasm0.Text = ListView1.SelectedItems(0).SubItems(8).Text
                    f_purch.tot0.Text = k_code.Text & "-" & ListView1.SelectedItems(0).SubItems(3).Text
                    f_purch.k_khasm0_c.Text = "0"
                    f_purch.k_n_nom.Text = ListView1.SelectedItems(0).SubItems(2).Text
                    f_purch.k_n_nom0.Text = k_code.Text
                    f_purch.k_tax.Checked = ListView1.SelectedItems(0).SubItems(16).Text
                    f_purch.k_tax_valu.Text = ListView1.SelectedItems(0).SubItems(17).Text
                    ' The lookup uses f_purch.k_n_nom0 and k_unit_name0, which were both set just
                    ' above from this row. The order of these assignments therefore decides which
                    ' item is priced.
                    f_purch.sale_p.Text = DLookup("k_uint_puy", "f_in", "k_code='" & QuoteText(f_purch.k_n_nom0.Text) & "' and k_unit_name='" & QuoteText(f_purch.k_unit_name0.Text) & "'")
                    f_purch.sale_p2.Text = DLookup("k_unit_price1", "f_in", "k_code='" & QuoteText(f_purch.k_n_nom0.Text) & "' and k_unit_name='" & QuoteText(f_purch.k_unit_name0.Text) & "'")
                    ' d_sale_p2 receives a copy of the same tier-1 price that was just put in
                    ' sale_p2.
                    f_purch.d_sale_p2.Text = f_purch.sale_p2.Text
                    ' chk_tax is called only after the tax flag, the tax value and both prices are
                    ' in place, so it works on this item's values rather than the previous line's.
                    f_purch.chk_tax()
                    Me.Close()
                    f_purch.countt.Focus()

                End If
            ' The purchase-return screen takes the same k_uint_puy cost as f_purch but has no
            ' sale_p2. Like the sale screens, it honours ChkB1.
            Case "f_re_purch"
                If ListView1.SelectedItems.Count > 0 Then
                    oto.Text = ListView1.SelectedItems(0).Text
                    k_code.Text = ListView1.SelectedItems(0).SubItems(1).Text
                    f_re_purch.k_name0.Text = ListView1.SelectedItems(0).SubItems(2).Text
                    f_re_purch.k_unit_name0.Text = ListView1.SelectedItems(0).SubItems(3).Text
                    If Not String.IsNullOrEmpty(f_re_purch.ac_code0.Text) Then
                        f_re_purch.sale_p.Text = 0
                    End If
                    f_re_purch.k_khasm0.Text = ListView1.SelectedItems(0).SubItems(8).Text
                    f_re_purch.tot0.Text = k_code.Text & "-" & ListView1.SelectedItems(0).SubItems(3).Text
                    f_re_purch.k_khasm0_c.Text = "0"
                    f_re_purch.k_n_nom.Text = ListView1.SelectedItems(0).SubItems(2).Text
                    f_re_purch.k_n_nom0.Text = k_code.Text
                    f_re_purch.k_tax.Checked = ListView1.SelectedItems(0).SubItems(16).Text
                    f_re_purch.k_tax_valu.Text = ListView1.SelectedItems(0).SubItems(17).Text
                    ' This DLookup call passes code and unit as separate values bound to @p0 and
                    ' @p1 instead of quoting them into the criteria text.
                    f_re_purch.sale_p.Text = NZ(DLookup("k_uint_puy", "f_in", "k_code=@p0 and k_unit_name=@p1", k_code.Text, f_re_purch.k_unit_name0.Text))
                    Me.Close()
                    f_re_purch.countt.Focus()
                    If f_re_purch.ChkB1.Checked = True Then
                        f_re_purch.Button1.PerformClick()
                        f_re_purch.k_n_nom.Focus()
                    End If
                End If
            ' The sales-return screen follows exactly the f_sale price rules. It writes to the
            ' default re_sale instance and does not copy k_nosale.
            Case "re_sale"
                If ListView1.SelectedItems.Count > 0 Then
                    oto.Text = ListView1.SelectedItems(0).Text
                    k_code.Text = ListView1.SelectedItems(0).SubItems(1).Text
                    re_sale.k_name0.Text = ListView1.SelectedItems(0).SubItems(2).Text
                    re_sale.k_unit_name0.Text = ListView1.SelectedItems(0).SubItems(3).Text
                    Dim sss As Decimal
                    ' sss works as in the f_sale branch, keyed on re_sale's customer and unit.
                    sss = NZ(DLast("oto", "sf_sale", "last_sale_for_cust", "sf_k_code='" & QuoteText(k_code.Text) & "' and ac_code='" & QuoteText(re_sale.ac_code0.Text) & "' and sf_k_unit_name='" & QuoteText(re_sale.k_unit_name0.Text) & "'"))
                    If Not String.IsNullOrEmpty(re_sale.ac_code0.Text) Then
                        If v_chk3 = "False" Then
                            Select Case re_sale.sale_price.SelectedIndex
                                Case 0
                                    re_sale.sale_p.Text = ListView1.SelectedItems(0).SubItems(5).Text
                                Case 1
                                    re_sale.sale_p.Text = ListView1.SelectedItems(0).SubItems(6).Text
                                Case 2
                                    re_sale.sale_p.Text = ListView1.SelectedItems(0).SubItems(7).Text
                            End Select
                        Else
                            If sss > 0 Then
                                re_sale.sale_p.Text = NZ(DLast("oto", "sf_sale", "last_sale_for_cust", "sf_k_code='" & QuoteText(k_code.Text) & "' and ac_code='" & QuoteText(re_sale.ac_code0.Text) & "' and sf_k_unit_name='" & QuoteText(re_sale.k_unit_name0.Text) & "'"))
                            ElseIf sss = 0 Then
                                Select Case re_sale.sale_price.SelectedIndex
                                    Case 0
                                        re_sale.sale_p.Text = ListView1.SelectedItems(0).SubItems(5).Text
                                    Case 1
                                        re_sale.sale_p.Text = ListView1.SelectedItems(0).SubItems(6).Text
                                    Case 2
                                        re_sale.sale_p.Text = ListView1.SelectedItems(0).SubItems(7).Text
                                End Select
                            End If
                        End If
                    Else
                        Select Case re_sale.sale_price.SelectedIndex
                            Case 0
                                re_sale.sale_p.Text = ListView1.SelectedItems(0).SubItems(5).Text
                            Case 1
                                re_sale.sale_p.Text = ListView1.SelectedItems(0).SubItems(6).Text
                            Case 2
                                re_sale.sale_p.Text = ListView1.SelectedItems(0).SubItems(7).Text
                        End Select
                    End If
                    re_sale.k_khasm0.Text = ListView1.SelectedItems(0).SubItems(8).Text
                    re_sale.tot0.Text = k_code.Text & "-" & ListView1.SelectedItems(0).SubItems(3).Text
                    re_sale.k_khasm0_c.Text = "0"
                    re_sale.k_n_nom.Text = ListView1.SelectedItems(0).SubItems(2).Text
                    re_sale.k_n_nom0.Text = k_code.Text
                    re_sale.k_tax.Checked = ListView1.SelectedItems(0).SubItems(16).Text
                    re_sale.k_tax_valu.Text = ListView1.SelectedItems(0).SubItems(17).Text
                    Me.Close()
                    re_sale.countt.Focus()
                    If re_sale.ChkB1.Checked = True Then
                        re_sale.Button1.PerformClick()
                        re_sale.k_n_nom.Focus()
                    End If

                End If
            ' The ard screen uses the same customer and tier price rules as f_sale and re_sale,
            ' applied to ard's own controls.
            Case "ard"
                If ListView1.SelectedItems.Count > 0 Then
                    oto.Text = ListView1.SelectedItems(0).Text
                    k_code.Text = ListView1.SelectedItems(0).SubItems(1).Text
                    ard.k_name0.Text = ListView1.SelectedItems(0).SubItems(2).Text
                    ard.k_unit_name0.Text = ListView1.SelectedItems(0).SubItems(3).Text
                    Dim sss As Decimal
                    ' sss is read with ard's customer code and unit, so switching customers on ard
                    ' changes which earlier sale price can apply.
                    sss = NZ(DLast("oto", "sf_sale", "last_sale_for_cust", "sf_k_code='" & QuoteText(k_code.Text) & "' and ac_code='" & QuoteText(ard.ac_code0.Text) & "' and sf_k_unit_name='" & QuoteText(ard.k_unit_name0.Text) & "'"))
                    If Not String.IsNullOrEmpty(ard.ac_code0.Text) Then
                        If v_chk3 = "False" Then
                            Select Case ard.sale_price.SelectedIndex
                                Case 0
                                    ard.sale_p.Text = ListView1.SelectedItems(0).SubItems(5).Text
                                Case 1
                                    ard.sale_p.Text = ListView1.SelectedItems(0).SubItems(6).Text
                                Case 2
                                    ard.sale_p.Text = ListView1.SelectedItems(0).SubItems(7).Text
                            End Select
                        Else
                            If sss > 0 Then
                                ard.sale_p.Text = NZ(DLast("oto", "sf_sale", "last_sale_for_cust", "sf_k_code='" & QuoteText(k_code.Text) & "' and ac_code='" & QuoteText(ard.ac_code0.Text) & "' and sf_k_unit_name='" & QuoteText(ard.k_unit_name0.Text) & "'"))
                            ElseIf sss = 0 Then
                                Select Case ard.sale_price.SelectedIndex
                                    Case 0
                                        ard.sale_p.Text = ListView1.SelectedItems(0).SubItems(5).Text
                                    Case 1
                                        ard.sale_p.Text = ListView1.SelectedItems(0).SubItems(6).Text
                                    Case 2
                                        ard.sale_p.Text = ListView1.SelectedItems(0).SubItems(7).Text
                                End Select
                            End If
                        End If
                    Else
                        Select Case ard.sale_price.SelectedIndex
                            Case 0
                                ard.sale_p.Text = ListView1.SelectedItems(0).SubItems(5).Text
                            Case 1
                                ard.sale_p.Text = ListView1.SelectedItems(0).SubItems(6).Text
                            Case 2
                                ard.sale_p.Text = ListView1.SelectedItems(0).SubItems(7).Text
                        End Select
                    End If
                    ard.k_khasm0.Text = ListView1.SelectedItems(0).SubItems(8).Text
                    ard.tot0.Text = k_code.Text & "-" & ListView1.SelectedItems(0).SubItems(3).Text
                    ard.k_khasm0_c.Text = "0"
                    ard.k_n_nom.Text = ListView1.SelectedItems(0).SubItems(2).Text
                    ard.k_n_nom0.Text = k_code.Text
                    ard.k_tax.Checked = ListView1.SelectedItems(0).SubItems(16).Text
                    ard.k_tax_valu.Text = ListView1.SelectedItems(0).SubItems(17).Text
                    Me.Close()
                    ard.countt.Focus()
                    If ard.ChkB1.Checked = True Then
                        ard.Button1.PerformClick()
                        ard.k_n_nom.Focus()
                    End If
                End If
            ' On gard the discount is fixed at 0. The screen gets the quantity of this item
            ' already in its grid, the store balance, and a cost price chosen by the g_cost
            ' property.
            Case "gard"
                If ListView1.SelectedItems.Count > 0 Then
                    oto.Text = ListView1.SelectedItems(0).Text
                    k_code.Text = ListView1.SelectedItems(0).SubItems(1).Text
                    gard.k_name0.Text = ListView1.SelectedItems(0).SubItems(2).Text
                    gard.k_unit_name0.Text = ListView1.SelectedItems(0).SubItems(3).Text
                    gard.k_khasm0.Text = "0"
                    gard.tot0.Text = k_code.Text & "-" & ListView1.SelectedItems(0).SubItems(3).Text
                    gard.k_khasm0_c.Text = "0"
                    gard.k_n_nom.Text = ListView1.SelectedItems(0).SubItems(2).Text
                    gard.k_n_nom0.Text = k_code.Text

                    Dim gard_amont As String = 0

                    ' This loop adds up sf_count over grid rows whose code and unit both match the
                    ' chosen item. Rows with counts 2 and 3 for that item give 5 in ssm.
                    ' gard_amont is a String, so each addition converts it to a number and the sum
                    ' is stored back as text.
                    For yu = 0 To gard.dg.RowCount - 1
                        If gard.dg.Rows(yu).Cells("sf_k_code").Value = gard.k_n_nom0.Text And gard.dg.Rows(yu).Cells("sf_k_unit_name").Value = gard.k_unit_name0.Text Then

                            gard_amont = gard_amont + Val(gard.dg.Rows(yu).Cells("sf_count").Value)
                        End If

                    Next
                    gard.ssm.Text = gard_amont
                    ' When u_fasl is "True", the balance is the raseed row for this store in
                    ' curnt_year. Otherwise it is the sum of raseed over all rows for this item,
                    ' unit and store in f_in_2.
                    If u_fasl = "True" Then
                        gard.s_raseed.Text = DLookup("raseed", "f_in_2", "k_code='" & QuoteText(gard.k_n_nom0.Text) & "' and k_unit_name='" & QuoteText(gard.k_unit_name0.Text) & "' and stor_name='" & QuoteText(gard.stor_name.Text) & "' and yr ='" & curnt_year & "'")
                    Else

                        gard.s_raseed.Text = Dsum("raseed", "f_in_2", "k_code='" & QuoteText(gard.k_n_nom0.Text) & "' and k_unit_name='" & QuoteText(gard.k_unit_name0.Text) & "' and stor_name='" & QuoteText(gard.stor_name.Text) & "'")
                    End If
                    ' g_cost selects the costing rule: 1 is the fixed k_uint_puy, 2 is the last
                    ' sub_purch cost in sf_cost, 3 is a weighted average of recent purchases. Any
                    ' other value leaves sale_p unchanged.
                    Select Case DLookup2("g_cost", "prop")
                        Case "1"
                            ' Rule 1 takes the cost price k_uint_puy stored on the item in f_in
                            ' for this code and unit.
                            gard.sale_p.Text = NZ(DLookup("k_uint_puy", "f_in", "k_code='" & QuoteText(gard.k_n_nom0.Text) & "' and k_unit_name ='" & QuoteText(gard.k_unit_name0.Text) & "'"))
                        Case "2"
                            ' Rule 2 takes what DLast returns from sf_cost with sub_purch for this
                            ' code and unit.
                            gard.sale_p.Text = NZ(DLast("oto", "sf_cost", "sub_purch", "sf_k_code='" & QuoteText(gard.k_n_nom0.Text) & "' and sf_k_unit_name='" & QuoteText(gard.k_unit_name0.Text) & "'"))
                        Case "3"
                            Dim sprice As Double = 0
                            ' With a balance below 1 there is no stock to average over, so rule 3
                            ' falls back to the rule 1 cost.
                            If Val(NZ(gard.s_raseed.Text)) < 1 Then
                                gard.sale_p.Text = NZ(DLookup("k_uint_puy", "f_in", "k_code='" & QuoteText(gard.k_n_nom0.Text) & "' and k_unit_name ='" & QuoteText(gard.k_unit_name0.Text) & "'"))


                            ElseIf Val(NZ(gard.s_raseed.Text)) >= 1 Then

                                Dim Health As String = ""
                                ' Purchase lines for this item and unit come newest first, so the
                                ' average below covers the most recent purchases.
                                Health = "SELECT * from p_avrg "
                                Health += " WHERE sf_k_code =@k_code And sf_k_unit_name =@k_unit_name"
                                Health += " Order By fs_date DESC"
                                ' The Try/Finally closes Conn even when Fill throws, but the
                                ' exception still leaves kind_in_in, and the picker then stays
                                ' open.
                                Conn.Open()
                                Dim hcmd As New SqlCommand(Health, Conn)
                                hcmd.Parameters.AddWithValue("@k_code", gard.k_n_nom0.Text)
                                hcmd.Parameters.AddWithValue("@k_unit_name", gard.k_unit_name0.Text)
                                Dim hda As New SqlDataAdapter(hcmd)
                                Dim hds As New DataSet
                                Try
                                    hda.Fill(hds, "Tablev")
                                Finally
                                    Conn.Close()
                                End Try
                                Dim i1 = 0
                                Dim price As Double = 0
                                Dim ssm As Double = 0
                                ' The loop adds cost×count and count row by row and stops once the
                                ' counted quantity reaches the balance. With balance 8 and rows
                                ' (cost 10, count 4) then (cost 12, count 6): after row one, ssm
                                ' is 40, price is 4 and sprice is 10. After row two, ssm is 112,
                                ' price is 10 and sprice is 11.2, and the loop stops because 10 ≥
                                ' 8.
                                For i1 = 0 To hds.Tables(0).Rows.Count - 1
                                    ssm = ssm + (Val(hds.Tables(0).Rows(i1)("sf_cost").ToString) * Val(hds.Tables(0).Rows(i1)("sf_count").ToString))
                                    price = price + Val(hds.Tables(0).Rows(i1)("sf_count").ToString)
                                    ' This is Double division, so a running count of 0 gives NaN
                                    ' or Infinity rather than an exception. The average is
                                    ' recomputed on every row, so the value at the exit point is
                                    ' the one kept.
                                    sprice = Math.Round(ssm / price, 2)
                                    If price >= Val(NZ(gard.s_raseed.Text)) Then
                                        Exit For
                                    End If
                                Next

                                ' With no p_avrg rows the loop never runs and sale_p gets 0, the
                                ' initial sprice.
                                gard.sale_p.Text = sprice

                            End If
                    End Select

                    Me.Close()
                    gard.countt.Focus()
                End If
            ' On entag the balance field is set to 0 and not looked up, unlike gard, stor_trans
            ' and tas. The quantity sum and the g_cost rules otherwise match gard.
            Case "entag"
                If ListView1.SelectedItems.Count > 0 Then
                    oto.Text = ListView1.SelectedItems(0).Text
                    k_code.Text = ListView1.SelectedItems(0).SubItems(1).Text
                    entag.k_name0.Text = ListView1.SelectedItems(0).SubItems(2).Text
                    entag.k_unit_name0.Text = ListView1.SelectedItems(0).SubItems(3).Text
                    entag.k_khasm0.Text = "0"
                    entag.tot0.Text = k_code.Text & "-" & ListView1.SelectedItems(0).SubItems(3).Text
                    entag.k_khasm0_c.Text = "0"
                    entag.k_n_nom.Text = ListView1.SelectedItems(0).SubItems(2).Text
                    entag.k_n_nom0.Text = k_code.Text
                    entag.s_raseed.Text = "0"
                    Dim entag_amont As String = 0

                    ' This is the same code-and-unit sum as on gard, over entag.dg and its
                    ' sf_count column.
                    For yu = 0 To entag.dg.RowCount - 1
                        If entag.dg.Rows(yu).Cells("sf_k_code").Value = entag.k_n_nom0.Text And entag.dg.Rows(yu).Cells("sf_k_unit_name").Value = entag.k_unit_name0.Text Then

                            entag_amont = entag_amont + Val(entag.dg.Rows(yu).Cells("sf_count").Value)
                        End If

                    Next
                    entag.ssm.Text = entag_amont
                    ' The g_cost rules here match the gard branch, but they read s_raseed as set
                    ' just above.
                    Select Case DLookup2("g_cost", "prop")
                        Case "1"
                            entag.sale_p.Text = NZ(DLookup("k_uint_puy", "f_in", "k_code='" & QuoteText(entag.k_n_nom0.Text) & "' and k_unit_name ='" & QuoteText(entag.k_unit_name0.Text) & "'"))
                        Case "2"
                            entag.sale_p.Text = NZ(DLast("oto", "sf_cost", "sub_purch", "sf_k_code='" & QuoteText(entag.k_n_nom0.Text) & "' and sf_k_unit_name='" & QuoteText(entag.k_unit_name0.Text) & "'"))
                        Case "3"
                            Dim sprice As Double = 0
                            If Val(NZ(entag.s_raseed.Text)) < 1 Then
                                entag.sale_p.Text = NZ(DLookup("k_uint_puy", "f_in", "k_code='" & QuoteText(entag.k_n_nom0.Text) & "' and k_unit_name ='" & QuoteText(entag.k_unit_name0.Text) & "'"))


                            ElseIf Val(NZ(entag.s_raseed.Text)) >= 1 Then

                                Dim Health As String = ""
                                Health = "SELECT * from p_avrg "
                                Health += " WHERE sf_k_code =@k_code And sf_k_unit_name =@k_unit_name"
                                Health += " Order By fs_date DESC"
                                Conn.Open()
                                Dim hcmd As New SqlCommand(Health, Conn)
                                hcmd.Parameters.AddWithValue("@k_code", entag.k_n_nom0.Text)
                                hcmd.Parameters.AddWithValue("@k_unit_name", entag.k_unit_name0.Text)
                                Dim hda As New SqlDataAdapter(hcmd)
                                Dim hds As New DataSet
                                Try
                                    hda.Fill(hds, "Tablev")
                                Finally
                                    Conn.Close()
                                End Try
                                Dim i1 = 0
                                Dim price As Double = 0
                                Dim ssm As Double = 0
                                ' The averaging loop is the same as on gard; the example there
                                ' applies unchanged.
                                For i1 = 0 To hds.Tables(0).Rows.Count - 1
                                    ssm = ssm + (Val(hds.Tables(0).Rows(i1)("sf_cost").ToString) * Val(hds.Tables(0).Rows(i1)("sf_count").ToString))
                                    price = price + Val(hds.Tables(0).Rows(i1)("sf_count").ToString)
                                    sprice = Math.Round(ssm / price, 2)
                                    If price >= Val(NZ(entag.s_raseed.Text)) Then
                                        Exit For
                                    End If
                                Next
                                entag.sale_p.Text = sprice

                            End If
                    End Select
                    Me.Close()
                    entag.countt.Focus()
                End If
            ' entag_ent fills the second set of fields on the entag form, the ones with the _ent
            ' suffix and the grid dg_ent, instead of a separate screen.
            Case "entag_ent"
                If ListView1.SelectedItems.Count > 0 Then
                    oto.Text = ListView1.SelectedItems(0).Text
                    k_code.Text = ListView1.SelectedItems(0).SubItems(1).Text
                    entag.k_name0_ent.Text = ListView1.SelectedItems(0).SubItems(2).Text
                    entag.k_unit_name0_ent.Text = ListView1.SelectedItems(0).SubItems(3).Text
                    entag.k_khasm0_ent.Text = "0"
                    entag.tot0_ent.Text = k_code.Text & "-" & ListView1.SelectedItems(0).SubItems(3).Text
                    entag.k_khasm0_c_ent.Text = "0"
                    entag.k_n_nom_ent.Text = ListView1.SelectedItems(0).SubItems(2).Text
                    entag.k_n_nom0_ent.Text = k_code.Text
                    entag.s_raseed_ent.Text = "0"
                    Dim entag_amont As String = 0

                    ' The sum runs over dg_ent and compares its _ent columns, so quantities from
                    ' the first entag grid are not counted.
                    For yu = 0 To entag.dg_ent.RowCount - 1
                        If entag.dg_ent.Rows(yu).Cells("sf_k_code_ent").Value = entag.k_n_nom0_ent.Text And entag.dg_ent.Rows(yu).Cells("sf_k_unit_name_ent").Value = entag.k_unit_name0_ent.Text Then

                            entag_amont = entag_amont + Val(entag.dg_ent.Rows(yu).Cells("sf_count_ent").Value)
                        End If

                    Next
                    entag.ssm_ent.Text = entag_amont
                    ' Prices go to sale_p_ent using the _ent code and unit, with the same three
                    ' g_cost rules as above.
                    Select Case DLookup2("g_cost", "prop")
                        Case "1"
                            entag.sale_p_ent.Text = NZ(DLookup("k_uint_puy", "f_in", "k_code='" & QuoteText(entag.k_n_nom0_ent.Text) & "' and k_unit_name ='" & QuoteText(entag.k_unit_name0_ent.Text) & "'"))
                        Case "2"
                            entag.sale_p_ent.Text = NZ(DLast("oto", "sf_cost", "sub_purch", "sf_k_code='" & QuoteText(entag.k_n_nom0_ent.Text) & "' and sf_k_unit_name='" & QuoteText(entag.k_unit_name0_ent.Text) & "'"))
                        Case "3"
                            Dim sprice As Double = 0
                            If Val(NZ(entag.s_raseed_ent.Text)) < 1 Then
                                entag.sale_p_ent.Text = NZ(DLookup("k_uint_puy", "f_in", "k_code='" & QuoteText(entag.k_n_nom0_ent.Text) & "' and k_unit_name ='" & QuoteText(entag.k_unit_name0_ent.Text) & "'"))


                            ElseIf Val(NZ(entag.s_raseed_ent.Text)) >= 1 Then

                                Dim Health As String = ""
                                Health = "SELECT * from p_avrg "
                                Health += " WHERE sf_k_code =@k_code And sf_k_unit_name =@k_unit_name"
                                Health += " Order By fs_date DESC"
                                Conn.Open()
                                Dim hcmd As New SqlCommand(Health, Conn)
                                hcmd.Parameters.AddWithValue("@k_code", entag.k_n_nom0_ent.Text)
                                hcmd.Parameters.AddWithValue("@k_unit_name", entag.k_unit_name0_ent.Text)
                                Dim hda As New SqlDataAdapter(hcmd)
                                Dim hds As New DataSet
                                Try
                                    hda.Fill(hds, "Tablev")
                                Finally
                                    Conn.Close()
                                End Try
                                Dim i1 = 0
                                Dim price As Double = 0
                                Dim ssm As Double = 0
                                For i1 = 0 To hds.Tables(0).Rows.Count - 1
                                    ssm = ssm + (Val(hds.Tables(0).Rows(i1)("sf_cost").ToString) * Val(hds.Tables(0).Rows(i1)("sf_count").ToString))
                                    price = price + Val(hds.Tables(0).Rows(i1)("sf_count").ToString)
                                    sprice = Math.Round(ssm / price, 2)
                                    If price >= Val(NZ(entag.s_raseed_ent.Text)) Then
                                        Exit For
                                    End If
                                Next

                                entag.sale_p_ent.Text = sprice

                            End If
                    End Select
                    ' After closing, focus goes to countt_ent, the quantity box of this second
                    ' section.
                    Me.Close()
                    entag.countt_ent.Focus()
                End If
            ' stor_trans follows gard without the grid quantity sum: discount 0, store balance,
            ' then a g_cost cost price.
            Case "stor_trans"
                If ListView1.SelectedItems.Count > 0 Then
                    oto.Text = ListView1.SelectedItems(0).Text
                    k_code.Text = ListView1.SelectedItems(0).SubItems(1).Text
                    stor_trans.k_name0.Text = ListView1.SelectedItems(0).SubItems(2).Text
                    stor_trans.k_unit_name0.Text = ListView1.SelectedItems(0).SubItems(3).Text
                    stor_trans.k_khasm0.Text = "0"
                    stor_trans.tot0.Text = k_code.Text & "-" & ListView1.SelectedItems(0).SubItems(3).Text
                    stor_trans.k_khasm0_c.Text = "0"
                    stor_trans.k_n_nom.Text = ListView1.SelectedItems(0).SubItems(2).Text
                    stor_trans.k_n_nom0.Text = k_code.Text


                    ' The balance rule matches gard: the current year's row when u_fasl is "True",
                    ' otherwise the sum over all rows for the store.
                    If u_fasl = "True" Then
                        stor_trans.s_raseed.Text = DLookup("raseed", "f_in_2", "k_code='" & QuoteText(stor_trans.k_n_nom0.Text) & "' and k_unit_name='" & QuoteText(stor_trans.k_unit_name0.Text) & "' and stor_name='" & QuoteText(stor_trans.stor_name.Text) & "' and yr ='" & curnt_year & "'")

                    Else
                        stor_trans.s_raseed.Text = Dsum("raseed", "f_in_2", "k_code='" & QuoteText(stor_trans.k_n_nom0.Text) & "' and k_unit_name='" & QuoteText(stor_trans.k_unit_name0.Text) & "' and stor_name='" & QuoteText(stor_trans.stor_name.Text) & "'")
                    End If
                    ' The costing rules are the same as on gard, now keyed on stor_trans's code
                    ' and unit.
                    Select Case DLookup2("g_cost", "prop")
                        Case "1"
                            stor_trans.sale_p.Text = NZ(DLookup("k_uint_puy", "f_in", "k_code='" & QuoteText(stor_trans.k_n_nom0.Text) & "' and k_unit_name ='" & QuoteText(stor_trans.k_unit_name0.Text) & "'"))
                        Case "2"
                            stor_trans.sale_p.Text = NZ(DLast("oto", "sf_cost", "sub_purch", "sf_k_code='" & QuoteText(stor_trans.k_n_nom0.Text) & "' and sf_k_unit_name='" & QuoteText(stor_trans.k_unit_name0.Text) & "'"))
                        Case "3"

                            Dim sprice As Double = 0
                            If Val(NZ(stor_trans.s_raseed.Text)) < 1 Then
                                stor_trans.sale_p.Text = NZ(DLookup("k_uint_puy", "f_in", "k_code='" & QuoteText(stor_trans.k_n_nom0.Text) & "' and k_unit_name ='" & QuoteText(stor_trans.k_unit_name0.Text) & "'"))


                            ElseIf Val(NZ(stor_trans.s_raseed.Text)) >= 1 Then

                                Dim Health As String = ""
                                Health = "SELECT * from p_avrg "
                                Health += " WHERE sf_k_code =@k_code And sf_k_unit_name =@k_unit_name"
                                Health += " Order By fs_date DESC"
                                Conn.Open()
                                Dim hcmd As New SqlCommand(Health, Conn)
                                hcmd.Parameters.AddWithValue("@k_code", stor_trans.k_n_nom0.Text)
                                hcmd.Parameters.AddWithValue("@k_unit_name", stor_trans.k_unit_name0.Text)
                                Dim hda As New SqlDataAdapter(hcmd)
                                Dim hds As New DataSet
                                Try
                                    hda.Fill(hds, "Tablev")
                                Finally
                                    Conn.Close()
                                End Try
                                Dim i1 = 0
                                Dim price As Double = 0
                                Dim ssm As Double = 0
                                For i1 = 0 To hds.Tables(0).Rows.Count - 1
                                    ssm = ssm + (Val(hds.Tables(0).Rows(i1)("sf_cost").ToString) * Val(hds.Tables(0).Rows(i1)("sf_count").ToString))
                                    price = price + Val(hds.Tables(0).Rows(i1)("sf_count").ToString)
                                    sprice = Math.Round(ssm / price, 2)
                                    If price >= Val(NZ(stor_trans.s_raseed.Text)) Then
                                        Exit For
                                    End If
                                Next
                                stor_trans.sale_p.Text = sprice

                            End If
                    End Select
                    Me.Close()
                    stor_trans.countt.Focus()
                End If
            ' tas follows stor_trans step for step: discount 0, store balance from f_in_2, then a
            ' g_cost cost price.
            Case "tas"
                If ListView1.SelectedItems.Count > 0 Then
                    oto.Text = ListView1.SelectedItems(0).Text
                    k_code.Text = ListView1.SelectedItems(0).SubItems(1).Text
                    tas.k_name0.Text = ListView1.SelectedItems(0).SubItems(2).Text
                    tas.k_unit_name0.Text = ListView1.SelectedItems(0).SubItems(3).Text
                    tas.k_khasm0.Text = "0"
                    tas.tot0.Text = k_code.Text & "-" & ListView1.SelectedItems(0).SubItems(3).Text
                    tas.k_khasm0_c.Text = "0"
                    tas.k_n_nom.Text = ListView1.SelectedItems(0).SubItems(2).Text
                    tas.k_n_nom0.Text = k_code.Text


                    ' tas.stor_name supplies the store, so the balance is for the store chosen on
                    ' tas, not for stor_name0 on this picker.
                    If u_fasl = "True" Then
                        tas.s_raseed.Text = DLookup("raseed", "f_in_2", "k_code='" & QuoteText(tas.k_n_nom0.Text) & "' and k_unit_name='" & QuoteText(tas.k_unit_name0.Text) & "' and stor_name='" & QuoteText(tas.stor_name.Text) & "' and yr ='" & curnt_year & "'")

                    Else
                        tas.s_raseed.Text = Dsum("raseed", "f_in_2", "k_code='" & QuoteText(tas.k_n_nom0.Text) & "' and k_unit_name='" & QuoteText(tas.k_unit_name0.Text) & "' and stor_name='" & QuoteText(tas.stor_name.Text) & "'")
                    End If
                    ' The three costing rules and the averaging loop match the gard branch.
                    Select Case DLookup2("g_cost", "prop")
                        Case "1"
                            tas.sale_p.Text = NZ(DLookup("k_uint_puy", "f_in", "k_code='" & QuoteText(tas.k_n_nom0.Text) & "' and k_unit_name ='" & QuoteText(tas.k_unit_name0.Text) & "'"))
                        Case "2"
                            tas.sale_p.Text = NZ(DLast("oto", "sf_cost", "sub_purch", "sf_k_code='" & QuoteText(tas.k_n_nom0.Text) & "' and sf_k_unit_name='" & QuoteText(tas.k_unit_name0.Text) & "'"))
                        Case "3"
                            Dim sprice As Double = 0
                            If Val(NZ(tas.s_raseed.Text)) < 1 Then
                                tas.sale_p.Text = NZ(DLookup("k_uint_puy", "f_in", "k_code='" & QuoteText(tas.k_n_nom0.Text) & "' and k_unit_name ='" & QuoteText(tas.k_unit_name0.Text) & "'"))


                            ElseIf Val(NZ(tas.s_raseed.Text)) >= 1 Then

                                Dim Health As String = ""
                                Health = "SELECT * from p_avrg "
                                Health += " WHERE sf_k_code =@k_code And sf_k_unit_name =@k_unit_name"
                                Health += " Order By fs_date DESC"
                                Conn.Open()
                                Dim hcmd As New SqlCommand(Health, Conn)
                                hcmd.Parameters.AddWithValue("@k_code", tas.k_n_nom0.Text)
                                hcmd.Parameters.AddWithValue("@k_unit_name", tas.k_unit_name0.Text)
                                Dim hda As New SqlDataAdapter(hcmd)
                                Dim hds As New DataSet
                                Try
                                    hda.Fill(hds, "Tablev")
                                Finally
                                    Conn.Close()
                                End Try
                                Dim i1 = 0
                                Dim price As Double = 0
                                Dim ssm As Double = 0
                                For i1 = 0 To hds.Tables(0).Rows.Count - 1
                                    ssm = ssm + (Val(hds.Tables(0).Rows(i1)("sf_cost").ToString) * Val(hds.Tables(0).Rows(i1)("sf_count").ToString))
                                    price = price + Val(hds.Tables(0).Rows(i1)("sf_count").ToString)
                                    sprice = Math.Round(ssm / price, 2)
                                    If price >= Val(NZ(tas.s_raseed.Text)) Then
                                        Exit For
                                    End If
                                Next

                                tas.sale_p.Text = sprice

                            End If
                    End Select
                    Me.Close()
                    tas.countt.Focus()
                End If

        End Select
    End Sub

    ''' <summary>
    ''' A double-click accepts the row under the cursor as the selection.
    ''' </summary>
    Private Sub ListView1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListView1.DoubleClick
        kind_in_in()
    End Sub

    ''' <summary>
    ''' Enter arrives as the carriage-return character, ChrW(13), so this accepts the selected row
    ''' like a double-click.
    ''' </summary>
    Private Sub ListView1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ListView1.KeyPress
        If e.KeyChar = ChrW(Keys.Enter) Then
            kind_in_in()
        End If
    End Sub

    ''' <summary>
    ''' Opens new_kind modelessly and passes along the current search text, so a missing item can be
    ''' created starting from what was typed.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        new_kind.Show()
        new_kind.s1.Text = s1.Text
        ' form_m is set to "f", the same value on both lines.
        new_kind.form_m.Text = "f"


        new_kind.form_m.Text = "f"
        ' Clears the caller's search box. touch, entag and entag_ent have no Case here, so their
        ' search box is left as it is.
        Select Case f.Text
            Case "f_sale"
                f_sale.k_n_nom.Text = ""
            Case "f_purch"
                f_purch.k_n_nom.Text = ""
            Case "f_re_purch"
                f_re_purch.k_n_nom.Text = ""
            Case "re_sale"
                re_sale.k_n_nom.Text = ""
            Case "ard"
                ard.k_n_nom.Text = ""
            Case "gard"
                gard.k_n_nom.Text = ""
            Case "tas"
                tas.k_n_nom.Text = ""
            Case "stor_trans"
                stor_trans.k_n_nom.Text = ""
        End Select
    End Sub

    Private Sub k_kind2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        fill_all_kinds()
    End Sub

    Private Sub ListView1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListView1.SelectedIndexChanged

    End Sub
    ''' <summary>
    ''' Pressing Up on the first row returns focus to the calling screen's search box and selects
    ''' its text, so the user can keep typing there.
    ''' </summary>
    Private Sub ListView1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ListView1.KeyDown
        ' Any error in this handler, for example reading Index while FocusedItem is Nothing, is
        ' ignored, and execution carries on with the next statement.
        On Error Resume Next
        If e.KeyCode = Keys.Up Then
            If ListView1.FocusedItem.Index = 0 Then

                Select Case Me.f.Text
                    Case "f_sale"
                        f_sale.k_n_nom.Focus()
                        f_sale.k_n_nom.SelectAll()
                        ' Only the f_sale case also closes the picker; the other screens get focus
                        ' while the picker stays open.
                        Me.Close()
                    Case "f_purch"
                        f_purch.k_n_nom.Focus()
                        f_purch.k_n_nom.SelectAll()
                    Case "f_re_purch"
                        f_re_purch.k_n_nom.Focus()
                        f_re_purch.k_n_nom.SelectAll()
                    Case "re_sale"
                        re_sale.k_n_nom.Focus()
                        re_sale.k_n_nom.SelectAll()
                    Case "ard"
                        ard.k_n_nom.Focus()
                        ard.k_n_nom.SelectAll()
                    Case "gard"
                        gard.k_n_nom.Focus()
                        gard.k_n_nom.SelectAll()
                    Case "tas"
                        tas.k_n_nom.Focus()
                        tas.k_n_nom.SelectAll()
                    Case "stor_trans"
                        stor_trans.k_n_nom.Focus()
                        stor_trans.k_n_nom.SelectAll()
                    Case "entag"
                        entag.k_n_nom.Focus()
                        entag.k_n_nom.SelectAll()
                    Case "entag_ent"
                        entag.k_n_nom_ent.Focus()
                        entag.k_n_nom_ent.SelectAll()
                End Select

            End If
        End If
    End Sub

    ''' <summary>
    ''' F2 on the form runs the same steps as Button1: open new_kind with the search text and clear
    ''' the caller's search box.
    ''' </summary>
    Private Sub kind_in_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F2 Then
            Button1.PerformClick()
        End If
    End Sub

    Private Sub s_k_Figure_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        fill_all_kinds()
    End Sub
End Class
