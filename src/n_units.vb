''' <summary>
''' A Windows Forms dialog that adds or edits one unit row for an item held on the kinds form,
''' chosen by the text of hala ("new" or "edit"). On load it fills the unit-name list, proposes the
''' next serial and base-unit flag, and reads the three price labels from the prop table. Saving
''' checks the required fields and fills empty numeric boxes with 0. In "new" mode it appends a row
''' to kinds.DSet3 table "ku" and calls kinds.isert_stors; in "edit" mode it writes straight into
''' the selected kinds.dg1 row and carries a rename over to matching kinds.dg rows. KeyPress
''' handlers limit the numeric boxes to digits, backspace and dots, and a button generates a random
''' 13-character barcode.
''' </summary>
Public Class n_units
    Dim DataSet1 As New DataSet
    ''' <summary>
    ''' The adapter is built when the form is constructed, from the query text in
    ''' GlobalVariables.SQLstr_acounts and the shared Conn connection.
    ''' </summary>
    Dim DataAdapter2 As New SqlClient.SqlDataAdapter(GlobalVariables.SQLstr_acounts, Conn)
    Private Sub Button1_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button1.MouseHover

    End Sub

    ''' <summary>
    ''' Closes without saving; nothing typed here reaches the kinds form.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Save. The three required fields are checked in order, and each failure shows a message and
    ''' stops at the first empty one. The optional numeric boxes are then set to 0 when empty, so
    ''' every value copied below is a number string.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        If String.IsNullOrEmpty(k_unit_nom.Text) = True Then
            msgbox_f0("لا يمكن ترك مسلسل الوحدة فارغ")
        ElseIf String.IsNullOrEmpty(k_unit_name.Text) = True Then
            msgbox_f0("لا يمكن ترك اسم الوحدة فارغ")
        ElseIf String.IsNullOrEmpty(k_unit_shad.Text) = True Then
            msgbox_f0("لا يمكن ترك شد الوحدة فارغ")
        Else

            If String.IsNullOrEmpty(k_unit_shad.Text) = True Then
                k_unit_shad.Text = 0
            End If
            If String.IsNullOrEmpty(k_uint_puy.Text) = True Then
                k_uint_puy.Text = 0
            End If
            If String.IsNullOrEmpty(k_unit_price1.Text) = True Then
                k_unit_price1.Text = 0
            End If
            If String.IsNullOrEmpty(k_unit_price2.Text) = True Then
                k_unit_price2.Text = 0
            End If
            If String.IsNullOrEmpty(k_unit_price3.Text) = True Then
                k_unit_price3.Text = 0
            End If
            If String.IsNullOrEmpty(k_khasm.Text) = True Then
                k_khasm.Text = 0
            End If
            If String.IsNullOrEmpty(k_mainsale.Text) = True Then
                k_mainsale.Text = 0
            End If
            ' Any hala value other than "new" or "edit" matches no case, so nothing is saved and
            ' the form stays open.
            Select Case hala.Text
                Case "new"
                    ' The name must not already be among the item's units. The match is exact
                    ' against column k_unit_name0 of every kinds.dg1 row, and a match ends the
                    ' save with a message.
                    For i = 0 To kinds.dg1.RowCount - 1
                        If kinds.dg1.Rows(i).Cells("k_unit_name0").Value = k_unit_name.Text Then
                            msgbox_f0("هذه الوحدة مخزنة من قبل غير اسم الوحدة")
                            Exit Sub
                        End If
                    Next
                    Dim dr As DataRow
                    ' The row is built from kinds' "ku" table, so the column names here must match
                    ' that table. The text values are converted to the column types when assigned.
                    dr = kinds.DSet3.Tables("ku").NewRow()
                    dr("k_code") = k_code.Text
                    dr("k_unit_nom") = k_unit_nom.Text
                    dr("k_unit_name") = k_unit_name.Text
                    dr("k_unit_shad") = k_unit_shad.Text
                    dr("k_unit_barcode") = k_unit_barcode.Text
                    dr("k_unit_price1") = k_unit_price1.Text
                    dr("k_unit_price2") = k_unit_price2.Text
                    dr("k_unit_price3") = k_unit_price3.Text
                    dr("k_uint_puy") = k_uint_puy.Text
                    dr("k_khasm") = k_khasm.Text
                    dr("k_mainsale") = k_mainsale.Text
                    dr("k_unit_pasic") = k_unit_pasic.Text
                    dr("touch") = touch.Text

                    kinds.DSet3.Tables("ku").Rows.Add(dr)
                    ' Assumes the added row appears as the last row of dg1 and numbers it by the
                    ' new row count. For example, adding a third unit sets its "m" cell to 3.
                    kinds.dg1.Rows(kinds.dg1.RowCount - 1).Cells("m").Value = kinds.dg1.RowCount
                    ' Calls isert_stors on the kinds form, then closes.
                    kinds.isert_stors()
                    Me.Close()
                Case "edit"
                    ' Edits go into the first selected row of dg1 rather than the dataset, so at
                    ' least one row must be selected there.
                    kinds.dg1.SelectedRows(0).Cells("k_unit_shad0").Value = k_unit_shad.Text
                    kinds.dg1.SelectedRows(0).Cells("k_unit_barcode0").Value = k_unit_barcode.Text
                    kinds.dg1.SelectedRows(0).Cells("k_unit_price10").Value = k_unit_price1.Text
                    kinds.dg1.SelectedRows(0).Cells("k_unit_price20").Value = k_unit_price2.Text
                    kinds.dg1.SelectedRows(0).Cells("k_unit_price30").Value = k_unit_price3.Text
                    kinds.dg1.SelectedRows(0).Cells("k_uint_puy0").Value = k_uint_puy.Text
                    kinds.dg1.SelectedRows(0).Cells("k_khasm0").Value = k_khasm.Text
                    kinds.dg1.SelectedRows(0).Cells("k_mainsale0").Value = k_mainsale.Text
                    kinds.dg1.SelectedRows(0).Cells("k_unit_pasic0").Value = k_unit_pasic.Text
                    kinds.dg1.SelectedRows(0).Cells("touch0").Value = touch.Text
                    kinds.dg1.SelectedRows(0).Cells("k_unit_nom0").Value = k_unit_nom.Text
                    kinds.dg1.SelectedRows(0).Cells("k_unit_name0").Value = k_unit_name.Text

                    ' A renamed unit is also renamed in kinds.dg. Every row still holding the old
                    ' name gets the new name and serial.
                    If old_k_unit_name.Text <> k_unit_name.Text Then
                        Try
                            For i = 0 To kinds.dg.Rows.Count - 1
                                ' Columns(...).DataGridView refers back to kinds.dg itself, so
                                ' this reads row i of dg. A Nothing cell makes ToString throw, and
                                ' the Catch then silently ends the loop for the remaining rows.
                                If kinds.dg.Columns("k_unit_name_dg").DataGridView.Rows.Item(i).Cells("k_unit_name_dg").Value.ToString = old_k_unit_name.Text Then
                                    kinds.dg.Columns("k_unit_name_dg").DataGridView.Rows.Item(i).Cells("k_unit_name_dg").Value = k_unit_name.Text
                                    kinds.dg.Columns("k_unit_nom_dg").DataGridView.Rows.Item(i).Cells("k_unit_nom_dg").Value = k_unit_nom.Text
                                End If
                            Next
                        Catch ex As Exception

                        End Try
                    End If
                    Me.Close()
            End Select

        End If

    End Sub

    Private Sub ac_code_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles k_unit_nom.KeyPress
        ' Accepts only digits, backspace and "."; any other key is marked handled and never
        ' reaches the box. The same filter is repeated below for the price, purchase, khasm,
        ' mainsale and shad boxes.
        If Not (IsNumeric(e.KeyChar) OrElse e.KeyChar = Chr(Keys.Back) OrElse e.KeyChar = ".") Then
            e.Handled = True
        End If
    End Sub

    Private Sub n_units_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Fills the unit-name drop-down from the units table with a filter that matches every
        ' name.
        ComboBoxData(k_unit_name, "units", "unit_name", "unit_name like'%%'", "unit_name")

        ' For a new unit the serial is one more than the existing unit count. With 2 units already
        ' listed, it proposes 3. Only the first unit gets the first k_unit_pasic value and later
        ' ones the second.
        If hala.Text = "new" Then
            If kinds.dg1.RowCount = 0 Then
                k_unit_nom.Text = "1"
                k_unit_pasic.Text = "نعم"
            Else
                k_unit_nom.Text = kinds.dg1.RowCount + 1
                k_unit_pasic.Text = "لا"
            End If
        End If
        ' The three sale-price captions come from the prop table, and NZ covers a missing value.
        lbl1.Text = NZ(DLookup2("lbl_sale1", "prop"))
        lbl2.Text = NZ(DLookup2("lbl_sale2", "prop"))
        lbl3.Text = NZ(DLookup2("lbl_sale3", "prop"))
    End Sub
    Private Sub k_unit_price_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles k_unit_price1.KeyPress
        If Not (IsNumeric(e.KeyChar) OrElse e.KeyChar = Chr(Keys.Back) OrElse e.KeyChar = ".") Then
            e.Handled = True

        End If
    End Sub
    Private Sub k_uint_puy_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles k_uint_puy.KeyPress
        If Not (IsNumeric(e.KeyChar) OrElse e.KeyChar = Chr(Keys.Back) OrElse e.KeyChar = ".") Then
            e.Handled = True

        End If
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub Button13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button13.Click
        ' Passes the current barcode to the ad_parcode form before showing it.
        ad_parcode.all_P.Text = k_unit_barcode.Text
        ad_parcode.Show()
    End Sub

    Private Sub k_unit_price2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles k_unit_price2.KeyPress
        If Not (IsNumeric(e.KeyChar) OrElse e.KeyChar = Chr(Keys.Back) OrElse e.KeyChar = ".") Then
            e.Handled = True
        End If
    End Sub

    Private Sub k_unit_price3_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles k_unit_price3.KeyPress
        If Not (IsNumeric(e.KeyChar) OrElse e.KeyChar = Chr(Keys.Back) OrElse e.KeyChar = ".") Then
            e.Handled = True

        End If
    End Sub

    Private Sub k_khasm_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles k_khasm.KeyPress
        If Not (IsNumeric(e.KeyChar) OrElse e.KeyChar = Chr(Keys.Back) OrElse e.KeyChar = ".") Then
            e.Handled = True
        End If
    End Sub

    Private Sub k_mainsale_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles k_mainsale.KeyPress
        If Not (IsNumeric(e.KeyChar) OrElse e.KeyChar = Chr(Keys.Back) OrElse e.KeyChar = ".") Then
            e.Handled = True

        End If
    End Sub

    Private Sub k_unit_shad_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles k_unit_shad.KeyPress
        If Not (IsNumeric(e.KeyChar) OrElse e.KeyChar = Chr(Keys.Back) OrElse e.KeyChar = ".") Then
            e.Handled = True

        End If
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Dim x As String
        Dim a, b As Integer

        Dim rndClass As [Random] = New Random()
        ' Two random integers are joined as text, and LSet fits the result to exactly 13
        ' characters. A longer result is cut to its first 13 characters and a shorter one is
        ' padded with trailing spaces. For example, a = 5 and b = 7 give "57" followed by eleven
        ' spaces.
        a = rndClass.[Next](0, 999999999)
        Dim rnd As Random = New Random()
        b = rnd.[Next](1, 777777777)
        x = LSet(CStr(a) & CStr(b), 13)

        k_unit_barcode.Text = x
    End Sub

    Private Sub k_khasm_Leave(sender As Object, e As EventArgs) Handles k_khasm.Leave
        ' Puts 0 back in an empty discount box as soon as focus leaves it.
        If String.IsNullOrEmpty(k_khasm.Text) = True Then
            k_khasm.Text = 0
        End If
    End Sub
End Class
