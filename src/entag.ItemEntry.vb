' Handles item entry on the entag form: when text of eight or more digits is entered in the code
' box, it is treated as a barcode, matched in f_in_2, and used to fill the item code, name, unit,
' stock and cost fields. The cost comes from a prop setting that chooses the unit purchase price,
' the last purchase cost, or a weighted average over recent p_avrg rows. An unknown barcode offers
' to open kind_in to register the item, and while kind_in is open each keystroke refreshes its
' search. leave_code_ent repeats the flow for the _ent controls, and typed values reach the
' criteria strings through SqlLiteral.
Partial Public Class entag
    Inherits System.Windows.Forms.Form

    Friend WithEvents k_n_nom As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ChkB1 As DevExpress.XtraEditors.CheckButton
    Friend WithEvents sale_p As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents TotalAmount As DevExpress.XtraEditors.TextEdit
    Friend WithEvents stor_name_ent As System.Windows.Forms.ComboBox
    Friend WithEvents s_raseed As DevExpress.XtraEditors.TextEdit
    Friend WithEvents unit_count As DevExpress.XtraEditors.TextEdit
    Friend WithEvents k_name0 As System.Windows.Forms.TextBox
    Friend WithEvents tot0 As System.Windows.Forms.TextBox
    Friend WithEvents dg As System.Windows.Forms.DataGridView
    Friend WithEvents oto As System.Windows.Forms.TextBox
    Friend WithEvents k_n_nom0 As System.Windows.Forms.TextBox
    Friend WithEvents k_unit_name0 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Receives the total count of the current code and unit already entered in dg, summed in
    ''' leave_code.
    ''' </summary>
    Friend WithEvents ssm As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Compared against ssm in the weighted-average cost branch to decide how much stock the
    ''' average must cover.
    ''' </summary>
    Friend WithEvents chk_raseed As System.Windows.Forms.TextBox

    Public Sub leave_code()
        ' Any open kind_in popup is closed first, so a stale search list does not stay over the
        ' form once the code box is left.
        kind_in.Close()
        ' Non-numeric text with no resolved code keeps focus here. Numeric text shorter than 8
        ' characters does the same. 8 digits or more are treated as a barcode.
        If IsNumeric(k_n_nom.Text) = False And k_n_nom0.Text.Length = 0 And k_n_nom.Text.Length <> 0 Then
            k_n_nom.Focus()

        ElseIf IsNumeric(k_n_nom.Text) = True And k_n_nom0.Text.Length = 0 And k_n_nom.Text.Length < 8 Then
            k_n_nom.Focus()
        ElseIf IsNumeric(k_n_nom.Text) = True And k_n_nom.Text.Length >= 8 Then ' اعتماد البحث بالباركود
            ' The barcode is matched with LIKE '%text%', so a row matches when its barcode
            ' contains the typed digits anywhere; every later DLookup uses the same criteria and
            ' should return data from the same row.
            If CStr(NZ(DLookup("k_code", "f_in_2", "k_unit_barcode like '%" & SqlLiteral(k_n_nom.Text) & "%'"))) <> "0" Then
                ' Stock is only filled when a raseed row exists for this barcode in the selected
                ' store; otherwise s_raseed keeps its previous text.
                If Not IsDBNull(DLookup("raseed", "f_in_2", "k_unit_barcode like '%" & SqlLiteral(k_n_nom.Text) & "%' and stor_name='" & SqlLiteral(stor_name_ent.Text) & "'")) = True Then
                    If DLookup("k_nosale", "f_in_2", "k_unit_barcode like '%" & SqlLiteral(k_n_nom.Text) & "%' ") = True Then
                        s_raseed.Text = 0
                    Else
                        s_raseed.Text = NZ(DLookup("raseed", "f_in_2", "k_unit_barcode like '%" & SqlLiteral(k_n_nom.Text) & "%' and stor_name='" & SqlLiteral(stor_name_ent.Text) & "'"))
                    End If
                End If
                k_n_nom0.Text = DLookup("k_code", "f_in_2", "k_unit_barcode like '%" & SqlLiteral(k_n_nom.Text) & "%'")
                k_name0.Text = DLookup("k_name", "f_in_2", "k_unit_barcode like '%" & SqlLiteral(k_n_nom.Text) & "%'")
                k_unit_name0.Text = DLookup("k_unit_name", "f_in_2", "k_unit_barcode like '%" & SqlLiteral(k_n_nom.Text) & "%'")
                ' Adds up the sf_count of every grid row with the same code and unit. For example,
                ' two rows of 3 and 2 give ssm = 5.
                Dim ssm0 As String = 0
                For i = 0 To dg.RowCount - 1
                    If (dg.Rows(i).Cells("sf_k_code").Value) = k_n_nom0.Text And (dg.Rows(i).Cells("sf_k_unit_name").Value) = k_unit_name0.Text Then

                        ssm0 += Val(dg.Rows(i).Cells("sf_count").Value)
                    End If
                Next
                ssm.Text = ssm0
                ' The prop g_cost setting selects the costing rule. A value other than "1", "2" or
                ' "3" leaves sale_p unchanged.
                Select Case DLookup2("g_cost", "prop")
                    Case "1"
                        sale_p.Text = (NZ(DLookup("k_uint_puy", "f_in_2", "k_code='" & SqlLiteral(k_n_nom0.Text) & "' and k_unit_name ='" & SqlLiteral(k_unit_name0.Text) & "'")))
                    Case "2"
                        ' Takes sf_cost from sub_purch through DLast, filtered by the resolved
                        ' code and unit, with oto passed as its first argument.
                        sale_p.Text = NZ(DLast("oto", "sf_cost", "sub_purch", "sf_k_code='" & SqlLiteral(k_n_nom0.Text) & "' and sf_k_unit_name='" & SqlLiteral(k_unit_name0.Text) & "'"))
                    Case "3"
                        Dim y As Double = 0
                        ' A remaining quantity (chk_raseed minus ssm) below 1 falls back to the
                        ' unit purchase price from f_in instead of averaging.
                        If Val(NZ(chk_raseed.Text) - Val(ssm.Text)) < 1 Then
                            sale_p.Text = NZ(DLookup("k_uint_puy", "f_in", "k_code='" & SqlLiteral(k_n_nom0.Text) & "' and k_unit_name ='" & SqlLiteral(k_unit_name0.Text) & "'"))

                        ElseIf Val(NZ(chk_raseed.Text) - Val(ssm.Text)) >= 1 Then
                            Dim sq As String = ""
                            sq = ("SELECT * from p_avrg ")
                            sq &= " WHERE sf_k_code = @k_code And sf_k_unit_name = @k_unit_name"
                            sq &= " Order By fs_date DESC"
                            ' The connection is opened outside the Try, but Fill runs inside it,
                            ' so Conn is closed even when the query fails.
                            Conn.Open()
                            Dim sqlCom As New SqlClient.SqlCommand(sq, Conn)
                            sqlCom.Parameters.AddWithValue("@k_code", k_n_nom0.Text)
                            sqlCom.Parameters.AddWithValue("@k_unit_name", k_unit_name0.Text)
                            Dim da As New SqlClient.SqlDataAdapter(sqlCom)
                            Dim ds As New DataSet
                            Try
                                da.Fill(ds, "Tablev")
                            Finally
                                Conn.Close()
                            End Try
                            Dim i As Integer = 0
                            Dim t As Double = 0
                            Dim c As Double = 0
                            ' Walks p_avrg rows newest first, accumulating cost times count and
                            ' count, and stops once the counted quantity covers what remains. For
                            ' example, with chk_raseed 10 and ssm 4, 6 is needed. Rows (cost 5,
                            ' count 4) then (cost 8, count 4) give y = 20/4 = 5 and then 52/8 =
                            ' 6.5, and the loop exits because 8 >= 6. With no rows, y stays 0.
                            For i = 0 To ds.Tables(0).Rows.Count - 1
                                c += Val(ds.Tables(0).Rows(i)("sf_cost").ToString) * Val(ds.Tables(0).Rows(i)("sf_count").ToString)
                                t += Val(ds.Tables(0).Rows(i)("sf_count").ToString)
                                y = Math.Round(c / t, 2)
                                If t >= (Val(chk_raseed.Text) - Val(ssm.Text)) Then
                                    Exit For
                                End If
                            Next
                            sale_p.Text = y
                        End If
                End Select
                ' tot0 receives a "code-unit" key, for example "105-box", and the code box then
                ' shows the item name in place of the barcode.
                tot0.Text = k_n_nom0.Text & "-" & k_unit_name0.Text
                k_n_nom.Text = k_name0.Text
                ' With ChkB1 checked, the item is added at once by triggering Button1 without a
                ' separate click.
                If ChkB1.Checked = True Then
                    Me.Button1.PerformClick()
                End If
            ElseIf NZ(DLookup("k_code", "f_in", "k_unit_barcode like '%" & SqlLiteral(k_n_nom.Text) & "%'")) = 0 Then
                msgbox_30("صنف غير مسجل .. هل تريد تكويد صنف جديد ؟")
                If msgbox_3.DialogResult = Windows.Forms.DialogResult.Yes Then
                    ' Places kind_in right-aligned with the code box and below it. For example,
                    ' Top 40 and Height 20 give Top = 40 + 60 + 5 = 105.
                    kind_in.Left = k_n_nom.Left + k_n_nom.Width - kind_in.Width
                    kind_in.Top = k_n_nom.Top + 3 * k_n_nom.Height + 5
                    kind_in.s1.Text = k_n_nom.Text
                    kind_in.stor_name0.Text = stor_name_ent.Text
                    ' The "entag" marker goes into kind_in.f, a value kind_in can read to tell
                    ' which caller opened it.
                    kind_in.f.Text = "entag"
                    kind_in.fill_all_kinds()
                    kind_in.Show()
                    k_n_nom.Focus()
                ElseIf msgbox_3.DialogResult = Windows.Forms.DialogResult.No Then
                    k_n_nom.Focus()
                    k_n_nom.SelectAll()
                ElseIf msgbox_3.DialogResult = Windows.Forms.DialogResult.Cancel Then
                    k_n_nom.Focus()
                    k_n_nom.SelectAll()
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Mirrors leave_code using the _ent controls and dg_ent. kind_in receives "entag_ent" as its
    ''' caller marker, and s_raseed_ent is set to zero whenever a stock row exists for the store.
    ''' </summary>
    Public Sub leave_code_ent()
        kind_in.Close()
        If IsNumeric(k_n_nom_ent.Text) = False And k_n_nom0_ent.Text.Length = 0 And k_n_nom_ent.Text.Length <> 0 Then
            k_n_nom_ent.Focus()

        ElseIf IsNumeric(k_n_nom_ent.Text) = True And k_n_nom0_ent.Text.Length = 0 And k_n_nom_ent.Text.Length < 8 Then
            k_n_nom_ent.Focus()
        ElseIf IsNumeric(k_n_nom_ent.Text) = True And k_n_nom_ent.Text.Length >= 8 Then ' اعتماد البحث بالباركود
            If CStr(NZ(DLookup("k_code", "f_in_2", "k_unit_barcode like '%" & SqlLiteral(k_n_nom_ent.Text) & "%'"))) <> "0" Then
                If Not IsDBNull(DLookup("raseed", "f_in_2", "k_unit_barcode like '%" & SqlLiteral(k_n_nom_ent.Text) & "%' and stor_name='" & SqlLiteral(stor_name_ent.Text) & "'")) = True Then
                    If DLookup("k_nosale", "f_in_2", "k_unit_barcode like '%" & SqlLiteral(k_n_nom_ent.Text) & "%' ") = True Then
                        s_raseed_ent.Text = 0
                    Else
                        s_raseed_ent.Text = "0"
                    End If
                End If
                k_n_nom0_ent.Text = DLookup("k_code", "f_in_2", "k_unit_barcode like '%" & SqlLiteral(k_n_nom_ent.Text) & "%'")
                k_name0_ent.Text = DLookup("k_name", "f_in_2", "k_unit_barcode like '%" & SqlLiteral(k_n_nom_ent.Text) & "%'")
                k_unit_name0_ent.Text = DLookup("k_unit_name", "f_in_2", "k_unit_barcode like '%" & SqlLiteral(k_n_nom_ent.Text) & "%'")
                Dim ssm0 As String = 0
                For i = 0 To dg_ent.RowCount - 1
                    If (dg_ent.Rows(i).Cells("sf_k_code_ent").Value) = k_n_nom0_ent.Text And (dg_ent.Rows(i).Cells("sf_k_unit_name_ent").Value) = k_unit_name0_ent.Text Then

                        ssm0 += Val(dg_ent.Rows(i).Cells("sf_count_ent").Value)
                    End If
                Next
                ssm_ent.Text = ssm0
                ' Uses the same three costing rules as leave_code, but reads its quantities from
                ' chk_raseed_ent and ssm_ent.
                Select Case DLookup2("g_cost", "prop")
                    Case "1"
                        sale_p_ent.Text = (NZ(DLookup("k_uint_puy", "f_in_2", "k_code='" & SqlLiteral(k_n_nom0_ent.Text) & "' and k_unit_name ='" & SqlLiteral(k_unit_name0_ent.Text) & "'")))
                    Case "2"
                        sale_p_ent.Text = NZ(DLast("oto", "sf_cost", "sub_purch", "sf_k_code='" & SqlLiteral(k_n_nom0_ent.Text) & "' and sf_k_unit_name='" & SqlLiteral(k_unit_name0_ent.Text) & "'"))
                    Case "3"
                        Dim y As Double = 0
                        If Val(NZ(chk_raseed_ent.Text) - Val(ssm_ent.Text)) < 1 Then
                            sale_p_ent.Text = NZ(DLookup("k_uint_puy", "f_in", "k_code='" & SqlLiteral(k_n_nom0_ent.Text) & "' and k_unit_name ='" & SqlLiteral(k_unit_name0_ent.Text) & "'"))

                        ElseIf Val(NZ(chk_raseed_ent.Text) - Val(ssm_ent.Text)) >= 1 Then
                            Dim sq As String = ""
                            sq = ("SELECT * from p_avrg ")
                            sq &= " WHERE sf_k_code = @k_code And sf_k_unit_name = @k_unit_name"
                            sq &= " Order By fs_date DESC"
                            Conn.Open()
                            Dim sqlCom As New SqlClient.SqlCommand(sq, Conn)
                            sqlCom.Parameters.AddWithValue("@k_code", k_n_nom0_ent.Text)
                            sqlCom.Parameters.AddWithValue("@k_unit_name", k_unit_name0_ent.Text)
                            Dim da As New SqlClient.SqlDataAdapter(sqlCom)
                            Dim ds As New DataSet
                            Try
                                da.Fill(ds, "Tablev")
                            Finally
                                Conn.Close()
                            End Try
                            Dim i As Integer = 0
                            Dim t As Double = 0
                            Dim c As Double = 0
                            ' This is the same newest-first weighted average as in leave_code, and
                            ' it stops once the summed count reaches chk_raseed_ent minus ssm_ent.
                            For i = 0 To ds.Tables(0).Rows.Count - 1
                                c += Val(ds.Tables(0).Rows(i)("sf_cost").ToString) * Val(ds.Tables(0).Rows(i)("sf_count").ToString)
                                t += Val(ds.Tables(0).Rows(i)("sf_count").ToString)
                                y = Math.Round(c / t, 2)
                                If t >= (Val(chk_raseed_ent.Text) - Val(ssm_ent.Text)) Then
                                    Exit For
                                End If
                            Next
                            sale_p_ent.Text = y
                        End If
                End Select
                tot0_ent.Text = k_n_nom0_ent.Text & "-" & k_unit_name0_ent.Text
                k_n_nom_ent.Text = k_name0_ent.Text
                If ChkB1_ent.Checked = True Then
                    Me.Button1_ent.PerformClick()
                End If
            ElseIf NZ(DLookup("k_code", "f_in", "k_unit_barcode like '%" & SqlLiteral(k_n_nom_ent.Text) & "%'")) = 0 Then
                msgbox_30("صنف غير مسجل .. هل تريد تكويد صنف جديد ؟")
                If msgbox_3.DialogResult = Windows.Forms.DialogResult.Yes Then
                    kind_in.Left = k_n_nom_ent.Left + k_n_nom_ent.Width - kind_in.Width
                    kind_in.Top = k_n_nom_ent.Top + 3 * k_n_nom_ent.Height + 5
                    kind_in.s1.Text = k_n_nom_ent.Text
                    kind_in.stor_name0.Text = stor_name_ent.Text
                    kind_in.f.Text = "entag_ent"
                    kind_in.fill_all_kinds()
                    kind_in.Show()
                    k_n_nom_ent.Focus()
                ElseIf msgbox_3.DialogResult = Windows.Forms.DialogResult.No Then
                    k_n_nom_ent.Focus()
                    k_n_nom_ent.SelectAll()
                ElseIf msgbox_3.DialogResult = Windows.Forms.DialogResult.Cancel Then
                    k_n_nom_ent.Focus()
                    k_n_nom_ent.SelectAll()
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Shows kind_in aligned under the code box without setting its search text or caller marker.
    ''' </summary>
    Private Sub SimpleButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        kind_in.Show()
        kind_in.Left = k_n_nom.Left + k_n_nom.Width - kind_in.Width
        kind_in.Top = k_n_nom.Top + 3 * k_n_nom.Height + 5
    End Sub
    Private Sub k_n_nom_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles k_n_nom.KeyUp
        ' The search list is refreshed only while a kind_in form is already open; typing never
        ' opens it by itself.
        If Application.OpenForms.OfType(Of kind_in).Any Then
            If k_n_nom.Text.Length > 0 Then
                kind_in.Left = k_n_nom.Left + k_n_nom.Width - kind_in.Width
                kind_in.Top = k_n_nom.Top + 3 * k_n_nom.Height + 5
                kind_in.s1.Text = k_n_nom.Text
                kind_in.stor_name0.Text = stor_name_ent.Text
                kind_in.f.Text = "entag"
                kind_in.fill_all_kinds()
                kind_in.Show()
                ' Focus goes back to the code box after Show, so typing can continue while the
                ' list updates.
                k_n_nom.Focus()
            End If
        End If
    End Sub
    Private Sub k_n_nom_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles k_n_nom.KeyPress
        ' Enter on an empty code box keeps focus there; any other key, or Enter with text, does
        ' nothing here.
        If e.KeyChar = Microsoft.VisualBasic.ChrW(Keys.Return) Then
            If k_n_nom.Text.Length = 0 Then
                k_n_nom.Focus()
            Else
            End If
        Else
        End If
    End Sub
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' acount_in is shown modally with "entag" as its caller marker. s1 is focused only after
        ' the dialog has closed.
        acount_in.frms.Text = "entag"
        acount_in.ShowDialog()
        acount_in.s1.Focus()
    End Sub

    Private Sub Button14_Click(sender As Object, e As EventArgs)
        If Me.dg.SelectedRows.Count > 0 Then
            ' Only the first selected row is removed. The totals are then recomputed from the
            ' remaining rows by calling gerTotal with column indexes 8 and 5.
            dg.Rows.Remove(dg.SelectedRows(0))
            fs_total.Text = Val(gerTotal(dg, 8))
            TotalAmount.Text = Val(gerTotal(dg, 8))
            unit_count.Text = Val(gerTotal(dg, 5))
            dg.ClearSelection()
        Else
            msgbox_f0("اختر صنف لحذفه")
        End If
    End Sub

    ''' <summary>
    ''' Doubles single quotes so a typed value can sit inside a quoted SQL literal; for example,
    ''' ab'c becomes ab''c. A Nothing value returns an empty string.
    ''' </summary>
    Private Shared Function SqlLiteral(ByVal value As String) As String
        If value Is Nothing Then
            Return String.Empty
        End If
        Return value.Replace("'", "''")
    End Function
End Class
