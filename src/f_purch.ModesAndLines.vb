' Drives a purchase-invoice form. It switches controls between two states and resets either the
' item-entry fields or the whole invoice. On load it sets which columns and fields are shown, from
' the user's string flags and tax settings. It adds the entered item as an invoice line, and
' hala.Text picks how: "new" appends a row straight to dg, while "edit" adds a DataRow to DSet2's
' sub_purch table. After each line it clears the entry fields, calls sum_all_invoice to recompute
' totals, closes kind_in and runs div1. div1 counts lines whose new sale price differs and shows a
' notice when there are any.
Imports System.Data.OleDb
Imports System.Management
Imports DevExpress.XtraEditors
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraReports
Imports System.Drawing.Printing
Imports DevExpress.XtraReports.UI
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Repository
Partial Public Class f_purch
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Puts the form into its locked state: entry fields and most buttons are disabled, and only
    ''' Button5, Button6 and Button9 stay enabled. unlok_b flips each of these back; dg's state is
    ''' not changed here, though unlok_b enables it.
    ''' </summary>
    Sub lok_b()
        Button2.Enabled = False
        fs_pmethod.Enabled = False
        fs_memo.Enabled = False
        f_hala.Enabled = False
        fs_ref.Enabled = False
        Button1.Enabled = False

        stor_name.Enabled = False
        box_name.Enabled = False
        Button14.Enabled = False
        Button15.Enabled = False
        Button11.Enabled = False
        Button3.Enabled = False
        Button6.Enabled = True
        Button5.Enabled = True
        Button8.Enabled = False
        Button9.Enabled = True

    End Sub
    ''' <summary>
    ''' Reverses lok_b for the same controls and also enables dg, so that lines can be entered and
    ''' edited again.
    ''' </summary>
    Sub unlok_b()
        Button2.Enabled = True
        fs_pmethod.Enabled = True
        fs_memo.Enabled = True
        f_hala.Enabled = True
        fs_ref.Enabled = True
        Button1.Enabled = True

        dg.Enabled = True
        stor_name.Enabled = True
        box_name.Enabled = True
        Button14.Enabled = True
        Button15.Enabled = True
        Button11.Enabled = True
        Button3.Enabled = True
        Button6.Enabled = False
        Button5.Enabled = False
        Button9.Enabled = False
        Button8.Enabled = True


    End Sub
    ''' <summary>
    ''' Resets the item-entry fields after a line is added: count goes back to 1, and prices,
    ''' discounts and tax go back to 0. It then returns focus to the item-code box so the next item
    ''' can be typed at once.
    ''' </summary>
    Sub cleartxt()
        k_n_nom.Text = ""
        k_n_nom0.Text = ""
        countt.Text = "1"
        sale_p.Text = "0"
        k_name0.Text = ""
        k_khasm0.Text = "0"
        k_khasm0_c.Text = "0"
        ' Numeric 0 assigned to Text becomes the string "0".
        pu_k.Text = 0
        pu_tax.Text = 0
        sale_p2.Text = 0
        k_unit_name0.Text = ""

        k_n_nom.Focus()

    End Sub

    ''' <summary>
    ''' Resets the whole invoice for a new document. It clears the same entry fields as cleartxt,
    ''' except sale_p2, which is left as it is. It also sets the date and time to now and the
    ''' payment method to its fixed default text, and zeroes every total, payment and balance field.
    ''' </summary>
    Sub cleartxt2()
        k_n_nom.Text = ""
        k_n_nom0.Text = ""
        countt.Text = "1"
        sale_p.Text = "0"
        k_name0.Text = ""
        k_khasm0.Text = "0"
        k_khasm0_c.Text = "0"
        pu_k.Text = 0
        pu_tax.Text = 0
        k_unit_name0.Text = ""

        s_date.EditValue = Date.Today
        s_time.EditValue = Date.Now

        fs_ref.Text = ""
        ac_code0.Text = ""
        ac_name0.Text = ""
        fs_pmethod.Text = "نقدي"
        fs_total.Text = 0
        fs_khasm_p.Text = 0
        fs_khasm_c.Text = 0
        fs_safi.Text = 0
        fs_safi_a.Text = 0
        f_tax.Text = 0
        fs_madfo.Text = 0
        fs_baki.Text = 0
        fs_tak.Text = 0
        fs_reph.Text = 0
        cash.Text = 0
        net.Text = 0

        resale.Text = 0
        pcash.Text = 0
        back.Text = 0
        Mandop.Text = ""
        TotalAmount.Text = 0.0
        f_hala.Text = ""
        k_n_nom.Focus()

    End Sub
    ''' <summary>
    ''' Close does not leave the sub, so Dispose and the kind_in close still run afterwards; On
    ''' Error Resume Next stops a failure in closing kind_in from raising.
    ''' </summary>
    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click
        Me.Close()

        Me.Dispose()
        On Error Resume Next
        kind_in.Close()

    End Sub


    Private Sub f_purch_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.Split1.Panel2Collapsed = True

        ' The pattern "like '%%'" matches every non-null store name, so all stores are listed.
        Call ComboBoxData(Me.stor_name, "stors", "stor_name", "stor_name like'%%'", "stor_name")
        Call ComboBoxData_non(Me.box_name, "acounts", "ac_name", "ac_kind='صندوق'", "ac_name")
        Call ComboBoxData_non(Me.Mandop, "acounts", "ac_name", "ac_kind like'%مندوب مبيعات%'", "ac_name")
        Call ComboBoxData_non3(Me.f_hala, "f_purch", "f_hala", "f_hala")

        Me.stor_name.Text = My.Settings.default_stor
        Me.box_name.Text = def_box
        k_n_nom.Focus()
        ' From here to the end of the load, any error is skipped silently, such as a missing logo
        ' file or a missing grid column, and the remaining settings are still applied.
        On Error Resume Next
        Me.Pic1.Image = Image.FromFile(DLookup2("logo", "prop"))


        ' The user flags are strings. Only "True" or "False" change a column; any other value
        ' leaves its design-time visibility.
        If u_v_f1 = "True" Then
            Me.dg.Columns("sf_k_unit_name").Visible = True
        ElseIf u_v_f1 = "False" Then
            Me.dg.Columns("sf_k_unit_name").Visible = False
        End If

        If u_v_f2 = "True" Then
            Me.dg.Columns("model").Visible = True
        ElseIf u_v_f2 = "False" Then
            Me.dg.Columns("model").Visible = False
        End If


        ' The balance column is always hidden on this form, whatever the user flags say.
        Me.dg.Columns("sf_raseed").Visible = False

        If u_v_f4 = "True" Then
            Me.dg.Columns("sf_khasm_p").Visible = True
        ElseIf u_v_f4 = "False" Then
            Me.dg.Columns("sf_khasm_p").Visible = False
        End If

        If u_v_f5 = "True" Then
            Me.dg.Columns("sf_khasm_c").Visible = True
        ElseIf u_v_f5 = "False" Then
            Me.dg.Columns("sf_khasm_c").Visible = False
        End If


        If u_v_f6 = "True" Then
            Me.dg.Columns("serials").Visible = True
        ElseIf u_v_f6 = "False" Then
            Me.dg.Columns("serials").Visible = False
        End If

        If u_v_f7 = "True" Then
            Me.dg.Columns("shohna").Visible = True
        ElseIf u_v_f7 = "False" Then
            Me.dg.Columns("shohna").Visible = False
        End If


        Me.dg.Columns("sf_reph").Visible = False

        If u_cost_view = "True" Then
            Me.dg.Columns("sf_cost").Visible = True
        ElseIf u_cost_view = "False" Then
            Me.dg.Columns("sf_cost").Visible = False
        End If

        If u_v_f_hala = "True" Then
            Me.f_hala.Visible = True
            Me.Label17.Visible = True
        ElseIf u_v_f_hala = "False" Then
            Me.f_hala.Visible = False
            Me.Label17.Visible = False
        End If

        ' With tax on, the grid's tax column follows tax_view_a0 and the invoice-level tax box and
        ' its label follow tax_view0. The per-item tax entry controls are always shown.
        If tax_ok0 = True Then
            Me.dg.Columns("sf_tax").Visible = tax_view_a0
            Me.f_tax.Visible = tax_view0
            Me.lf_tax.Visible = tax_view0
            Me.ac_tax.Visible = True
            Me.pu_tax.Visible = True
            Me.pu_taxl.Visible = True
        Else

            Me.dg.Columns("sf_tax").Visible = False
            Me.f_tax.Visible = False
            Me.lf_tax.Visible = False
            Me.ac_tax.Visible = False
            Me.pu_tax.Visible = False
            Me.pu_taxl.Visible = False
        End If


    End Sub

    ''' <summary>
    ''' Adds the item in the entry fields as one invoice line. An item code must already be chosen
    ''' in k_n_nom0; if hala.Text is neither "new" nor "edit", no line is added, but div1 still
    ''' runs.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim num2 As Integer
        Dim num1 As Integer


        If Me.k_n_nom0.Text.Length = 0 Then
            msgbox_f0("  يرجى اختيار الصنف من قائمةالأصناف عن طريق  الضغط من لوحة المفاتيح على سهم لأسفل أو علامة المنظار على الشاشة")
            k_n_nom.Focus()
            Exit Sub
        End If

        Select Case Me.hala.Text
            Case "new"

                num1 = checkGrid(tot0.Text, dg, 17)
                num2 = checkGrid(Me.k_unit_name0.Text, Me.dg, 3)
                k_khasm0_c.Text = 0

                If repet = False Then
                    num1 = -1
                End If

                With dg
                    .Rows.Add()
                    ' Runs after Rows.Add, so the row count is the new row's 1-based position.
                    .Rows(.Rows.Count - 1).Cells("s").Value = Me.dg.RowCount
                    .Rows(.Rows.Count - 1).Cells("sf_k_code").Value = k_n_nom0.Text
                    .Rows(.Rows.Count - 1).Cells("sf_k_name").Value = Me.k_name0.Text
                    .Rows(.Rows.Count - 1).Cells("sf_k_unit_name").Value = Me.k_unit_name0.Text
                    .Rows(.Rows.Count - 1).Cells("sf_raseed").Value = 0
                    .Rows(.Rows.Count - 1).Cells("sf_count").Value = countt.Text
                    .Rows(.Rows.Count - 1).Cells("sf_sale").Value = sale_p.Text
                    ' The line total before discount is count times price: 3 units at 50 give 150.
                    .Rows(.Rows.Count - 1).Cells("sf_b_total").Value = Val(countt.Text) * Val(sale_p.Text)
                    ' Discount percent is rebuilt from the per-unit discount amount: pu_k 5 on a
                    ' sale price of 50 gives 5 * 100 / 50 = 10. With a sale price of 0 the
                    ' percent is stored as 0.
                    .Rows(.Rows.Count - 1).Cells("sf_khasm_p").Value = IIf(Val(sale_p.Text) = 0, 0, CDbl(pu_k.Text) * 100 / Val(sale_p.Text))
                    ' pu_k is a per-unit discount, so it is multiplied by the count. With 3 units
                    ' at 50 and pu_k 5, the discount is 15 and sf_a_total is 150 - 15 = 135.
                    .Rows(.Rows.Count - 1).Cells("sf_khasm_c").Value = pu_k.Text * Val(countt.Text)
                    .Rows(.Rows.Count - 1).Cells("sf_a_total").Value = Val(countt.Text) * Val(sale_p.Text) - Val(pu_k.Text) * Val(countt.Text)
                    .Rows(.Rows.Count - 1).Cells("sf_tax").Value = pu_tax.Text
                    ' pu_tax is added once per line, not per unit. A tax of 20 on the 135 above
                    ' gives 155.
                    .Rows(.Rows.Count - 1).Cells("sf_total").Value = .Rows(.Rows.Count - 1).Cells("sf_a_total").Value + .Rows(.Rows.Count - 1).Cells("sf_tax").Value
                    ' Unit cost is the discounted total over the count: 135 / 3 = 45.
                    .Rows(.Rows.Count - 1).Cells("sf_cost").Value = .Rows(.Rows.Count - 1).Cells("sf_a_total").Value / .Rows(.Rows.Count - 1).Cells("sf_count").Value
                    .Rows(.Rows.Count - 1).Cells("sf_reph").Value = 0
                    .Rows(.Rows.Count - 1).Cells("serials").Value = ""
                    .Rows(.Rows.Count - 1).Cells("shohna").Value = ""
                    .Rows(.Rows.Count - 1).Cells("tot").Value = tot0.Text
                    .Rows(.Rows.Count - 1).Cells("fs_code1").Value = fs_code.Text
                    .Rows(.Rows.Count - 1).Cells("setu").Value = "new"
                    ' The lookup matches k_code exactly. Quotes are doubled before the text is
                    ' joined into the criteria.
                    .Rows(.Rows.Count - 1).Cells("wasf").Value = NZ(DLookup("wasf", "kinds", "k_code = '" & k_n_nom0.Text.Replace("'", "''") & "'"))
                    .Rows(.Rows.Count - 1).Cells("model").Value = NZ(DLookup("model", "kinds", "k_code = '" & k_n_nom0.Text.Replace("'", "''") & "'"))
                    .Rows(.Rows.Count - 1).Cells("new_sale").Value = sale_p2.Text

                    ' The comparison is on the text, so "10" against "10.00" counts as a changed
                    ' sale price and marks the line "dev".
                    If sale_p2.Text <> d_sale_p2.Text Then
                        .Rows(.Rows.Count - 1).Cells("dev").Value = "dev"
                    ElseIf sale_p2.Text = d_sale_p2.Text Then
                        .Rows(.Rows.Count - 1).Cells("dev").Value = ""
                    End If


                    ' A new line always starts as not updated, which is what div1 counts together
                    ' with "dev".
                    .Rows(.Rows.Count - 1).Cells("up_d").Value = False
                End With


                ' Entry fields are cleared before totals are recomputed. Closing kind_in hides the
                ' item list so the next search starts fresh.
                cleartxt()
                sum_all_invoice()

                kind_in.Close()
                dg.ClearSelection()

            Case "edit"

                num1 = checkGrid(tot0.Text, dg, 17)
                num2 = checkGrid(Me.k_unit_name0.Text, Me.dg, 3)
                ' The discount amount is count times price times percent: 3 × 50 × 10 / 100 gives
                ' "15.00".
                k_khasm0_c.Text = (Val(countt.Text) * Val(sale_p.Text) * Val(k_khasm0.Text) / 100).ToString("#.00")

                If repet = False Then
                    num1 = -1
                End If


                ' In edit mode the line goes into the sub_purch table under the invoice key id_ky,
                ' not into dg's rows directly.
                Dim myRow As DataRow = DSet2.Tables("sub_purch").NewRow()
                myRow("id_ky") = id_ky.Text
                myRow("sf_k_code") = k_n_nom0.Text
                myRow("sf_k_name") = Me.k_name0.Text
                myRow("sf_k_unit_name") = Me.k_unit_name0.Text
                ' "#.00" has no digit before the point, so a zero is formatted as ".00".
                myRow("sf_raseed") = Val(0).ToString("#.00")
                myRow("sf_count") = Val(countt.Text).ToString("#.00")
                myRow("sf_sale") = Val(sale_p.Text).ToString("#.00")
                myRow("sf_b_total") = Val(countt.Text) * Val(sale_p.Text)
                myRow("sf_khasm_p") = IIf(Val(sale_p.Text) = 0, 0, Val(pu_k.Text) * 100 / Val(sale_p.Text))
                ' The per-unit discount is rounded to two decimals as text and then multiplied by
                ' the count, so 1.234 becomes 1.23 before the product.
                myRow("sf_khasm_c") = Val(pu_k.Text).ToString("#.00") * Val(countt.Text)
                myRow("sf_a_total") = Val(countt.Text) * Val(sale_p.Text) - Val(pu_k.Text).ToString("#.00") * Val(countt.Text)
                myRow("sf_tax") = Val(pu_tax.Text).ToString("#.00")
                myRow("sf_total") = myRow("sf_a_total") + myRow("sf_tax")
                myRow("sf_cost") = myRow("sf_a_total") / myRow("sf_count")
                myRow("sf_reph") = 0
                myRow("serials") = 0
                myRow("shohna") = 0
                myRow("tot") = tot0.Text
                myRow("fs_code") = fs_code.Text

                myRow("wasf") = NZ(DLookup("wasf", "kinds", "k_code = '" & k_n_nom0.Text.Replace("'", "''") & "'"))
                myRow("new_sale") = sale_p2.Text

                If sale_p2.Text <> d_sale_p2.Text Then
                    myRow("dev") = "dev"
                ElseIf sale_p2.Text = d_sale_p2.Text Then
                    myRow("dev") = ""
                End If
                myRow("up_d") = False

                DSet2.Tables("sub_purch").Rows.Add(myRow)
                ' Renumbers the first column of every grid row as 1 to n, so the order stays
                ' continuous after the new row is added.
                For w As Integer = 0 To dg.RowCount - 1
                    dg.Rows(w).Cells(0).Value = w + 1
                Next


                cleartxt()
                cleartxt()
                sum_all_invoice()

                kind_in.Close()
                dg.ClearSelection()

        End Select
        ' Runs in both modes so the price-change notice reflects the grid after the line is added.
        div1()

    End Sub

    ''' <summary>
    ''' Counts lines whose sale price changed ("dev") and are not yet marked as updated. topic and
    ''' Toggo are shown only when that count is above zero.
    ''' </summary>
    Sub div1()
        ' Errors while reading a row's cells are ignored, and the loop moves on to the next row.
        On Error Resume Next
        ' div0 is shared outside this method, so it is reset first; the count then covers only the
        ' rows now in the grid.
        div0 = 0
        For y = 0 To dg.RowCount - 1
            If dg.Rows(y).Cells("dev").Value = "dev" Then
                If dg.Rows(y).Cells("up_d").Value = "False" Then
                    div0 = div0 + 1
                End If

            End If
        Next

        ' One such line is enough to show the notice; with none, the notice is hidden again.
        If div0 > 0 Then
            topic.Visible = True
            Toggo.Visible = True
        Else
            topic.Visible = False
            Toggo.Visible = False

        End If
    End Sub




End Class
