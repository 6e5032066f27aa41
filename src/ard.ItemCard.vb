' Item-card form logic, working mostly with text boxes and the grid dg. Its handlers copy values
' into helper forms, show them, and on confirmation copy edited values back. Button8 runs the
' totals dialog and then recomputes fs_reph. Button13 escapes the selected item's code and unit
' with SqlText, fills the memo form with prices and an image, then calls fill_rassed to list
' per-store balances. fill_rassed reopens the shared Conn itself and always closes it again.
Imports System.Data.SqlClient
Partial Public Class ard
   Inherits System.Windows.Forms.Form

   ''' <summary>
   ''' Hides the dialog's payment and box controls before showing it, so only the totals stay
   ''' visible.
   ''' </summary>
   Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
      Dim f As New f_sumery
      f.Label5.Visible = False
      f.cash.Visible = False
      f.Label7.Visible = False
      f.Button1.Visible = False
      f.resale.Visible = False
      f.Label10.Visible = False
      f.fs_madfo.Visible = False
      f.Label6.Visible = False
      f.fs_baki.Visible = False
      f.Label9.Visible = False
      f.pcash.Visible = False
      f.Label8.Visible = False
      f.back.Visible = False
      f.net.Visible = False
      f.box_name.Visible = False

      ' Fills the dialog's box combo with acounts rows whose ac_kind matches the Arabic literal,
      ' then selects the current box name.
      ComboBoxData_non(f.box_name, "acounts", "ac_name", "ac_kind='صندوق'", "ac_name")
      f.box_name.Text = box_name.Text

      f.fs_total.Text = fs_total.Text

      f.fs_khasm_p.Text = fs_khasm_p.Text

      f.fs_khasm_c.Text = fs_khasm_c.Text

      f.fs_safi_a.Text = fs_safi_a.Text
      f.fs_safi.Text = fs_safi.Text
      f.cash.Text = fs_madfo.Text
      f.fs_baki.Text = fs_baki.Text

      f.f.Text = "ard"
      ' Replaces the fs_madfo value copied into f.cash a few lines above, so the dialog opens with
      ' cash.Text.
      f.cash.Text = cash.Text
      f.net.Text = net.Text
      f.resale.Text = resale.Text
      f.pcash.Text = pcash.Text
      f.back.Text = back.Text
      f.fs_madfo.Text = fs_madfo.Text
      f.tax.Text = f_tax.Text
      f.box_name.Text = box_name.Text
      f.pcash.Focus()
      ' Values are copied back only on OK; any other result leaves this form unchanged. The dialog
      ' is disposed in both cases.
      If f.ShowDialog() = Windows.Forms.DialogResult.OK Then
         TotalAmount.Text = f.fs_safi_a.Text
         fs_total.Text = f.fs_total.Text
         fs_khasm_p.Text = f.fs_khasm_p.Text
         ' "#.00" keeps two decimals and drops a zero integer part, so 5 gives "5.00" and 0.5
         ' gives ".50". CDec throws if the dialog leaves this box empty.
         fs_khasm_c.Text = CDec(f.fs_khasm_c.Text).ToString("#.00")
         fs_safi.Text = f.fs_safi.Text
         fs_safi_a.Text = f.fs_safi_a.Text
         fs_madfo.Text = f.fs_madfo.Text
         fs_baki.Text = CDec(f.fs_baki.Text).ToString("#.00")
         cash.Text = f.cash.Text
         net.Text = f.net.Text
         resale.Text = f.resale.Text
         pcash.Text = f.pcash.Text
         back.Text = f.back.Text
         box_name.Text = f.box_name.Text
         ' Subtracts the cash discount from gerTotal over grid column 14. With a column total of
         ' 100 and a discount of 5, the result is "95.00".
         fs_reph.Text = (Val(gerTotal(dg, 14)) - Val(NZ(fs_khasm_c.Text))).ToString("#.00")

      End If
      f.Dispose()
   End Sub
   Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
      MsgBox(dg.Item(17, 0).Value)
      MsgBox(dg.Item("setu", 0).Value)


   End Sub

   Private Sub Button9_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
      reph_in.rep1.Text = Val(fs_reph.Text)
      ' Adds the discount back onto fs_reph, so 95 and 5 give 100. CDbl throws on empty text,
      ' unlike the Val call above.
      reph_in.rep0.Text = CDbl(fs_reph.Text) + CDbl(fs_khasm_c.Text)
      reph_in.Show()
   End Sub

   ''' <summary>
   ''' Sets the grid's row and alternating-row background colours on every cell-format event.
   ''' </summary>
   Private Sub dg_CellFormatting(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellFormattingEventArgs) Handles dg.CellFormatting
      With dg
         ' color rows
         .RowsDefaultCellStyle.BackColor = Color.Gainsboro
         ' color alternate rows 
         .AlternatingRowsDefaultCellStyle.BackColor = Color.GhostWhite
      End With
   End Sub

   Private Sub Button13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button13.Click
      ' Does nothing when no item code is entered.
      If Not String.IsNullOrEmpty(k_n_nom0.Text) Then
         ' Escaped values are concatenated into the quoted criteria strings below.
         Dim code As String = SqlText(k_n_nom0.Text)
         Dim unitName As String = SqlText(k_unit_name0.Text)
         Dim r As String = DLookup("Txte_image", "kinds", "k_code ='" & code & "'")

         memo.a2.Text = DLookup("k_unit_price1", "kind_in", "k_code='" & code & "' and k_unit_name='" & unitName & "'")
         memo.a3.Text = DLookup("k_unit_price2", "kind_in", "k_code='" & code & "' and k_unit_name='" & unitName & "'")
         memo.a4.Text = DLookup("k_unit_price3", "kind_in", "k_code='" & code & "' and k_unit_name='" & unitName & "'")
         memo.a5.Text = NZ(DLast("oto", "sf_sale", "last_sale_for_cust", "sf_k_code='" & code & "' and sf_k_unit_name='" & unitName & "'"))
         memo.a6.Text = NZ(DLookup("k_uint_puy", "kind_in", "k_code='" & code & "' and k_unit_name ='" & unitName & "'"))
         memo.a7.Text = NZ(DLast("oto", "sf_cost", "sub_purch", "sf_k_code='" & code & "' and sf_k_unit_name='" & unitName & "'"))

         memo.a8.Text = Math.Round(NZ(DLookup("av", "purch_av", "sf_k_code= '" & code & "' and sf_k_unit_name= '" & unitName & "'")), 2)



         If Not String.IsNullOrEmpty(r) Then
            ' The new image is assigned before the old one is disposed, so the picture box never
            ' holds a disposed image.
            Dim oldImage As Image = memo.Pic1.Image
            memo.Pic1.Image = Image.FromFile(DLookup2("img_path", "prop") & "\" & r)
            If oldImage IsNot Nothing Then oldImage.Dispose()
         End If


         ' Lists the item's store balances before the memo form is shown.
         Call fill_rassed()
         memo.Show()
      End If
   End Sub

   Sub fill_rassed()

      Try

         Dim QueryString As String

         memo.List1.Items.Clear()

         ' Closing an already-open Conn first means Open below never runs on an open connection.
         If Conn.State = ConnectionState.Open Then

            Conn.Close()

         End If

         Conn.Open()

         Dim Command1 As SqlCommand
         Dim DataAdapter1 As SqlDataAdapter
         Dim DataSet1 As DataSet




         QueryString = String.Empty
         ' Unlike the lookups in Button13, this query passes the raw text as parameters, so no
         ' quote escaping is needed.
         QueryString = "SELECT stor_name,raseed,k_nosale from f_in_2 where k_code=@k_code and k_unit_name=@k_unit_name"

         Command1 = New SqlCommand(QueryString, Conn)
         Command1.Parameters.AddWithValue("@k_code", k_n_nom0.Text)
         Command1.Parameters.AddWithValue("@k_unit_name", k_unit_name0.Text)
         DataAdapter1 = New SqlDataAdapter(Command1)
         DataSet1 = New DataSet
         DataAdapter1.Fill(DataSet1, "Table")

         Dim i As Integer = 0


         For i = 0 To (DataSet1.Tables(0).Rows.Count - 1)

            Dim itm(2) As String
            itm(0) = DataSet1.Tables(0).Rows(i).Item("stor_name").ToString
            itm(1) = DataSet1.Tables(0).Rows(i).Item("raseed").ToString
            ' k_nosale is read as text and passed to CBool. When it is true, the balance column
            ' shows the Arabic literal instead of a number. A value CBool cannot convert ends in
            ' the Catch block.
            If CBool(DataSet1.Tables(0).Rows(i).Item("k_nosale").ToString) Then
               itm(1) = "صنف خدمي"
            End If
            Dim lvi As New ListViewItem(itm)

            memo.List1.Items.Add(lvi)

         Next
         Conn.Close()

      Catch ex As Exception
         ' Any failure, including the open or the fill, shows the full exception text and closes
         ' Conn.
         MsgBox(ex.ToString)
         Conn.Close()
      End Try
   End Sub


   Private Sub Button11_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button11.Click
      f_memo.memo.Text = fs_memo.Text
      ' The memo text is copied back only when the dialog returns OK.
      If f_memo.ShowDialog = Windows.Forms.DialogResult.OK Then

         fs_memo.Text = f_memo.memo.Text

      End If
   End Sub

   Private Sub s_date_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles s_date.Leave
      If hala.Text = "edit" Then
         ' In edit mode, the edited date's year must equal the yr value stored for this id_ky. If
         ' it does not, a message is shown and focus returns to the date.
         If Not Year(CDate(s_date.EditValue)) = DLookup("yr", "ard", "id_ky ='" & SqlText(id_ky.Text) & "'").ToString Then
            msgbox_f0("التاريخ المعدل ليس للعام الحالي")
            s_date.Focus()
            Exit Sub
         End If

         ' The time is reset to now only after the year check passes.
         s_time.EditValue = DateTime.Now.TimeOfDay
      End If
   End Sub

   ''' <summary>
   ''' Doubles single quotes so a value can sit inside a quoted SQL literal, so O'Neil becomes
   ''' O''Neil. Nothing becomes an empty string.
   ''' </summary>
   Private Function SqlText(ByVal value As String) As String
      If value Is Nothing Then Return String.Empty
      Return value.Replace("'", "''")
   End Function


End Class
