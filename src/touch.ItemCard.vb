' Fills the memo form with prices, last sale and cost, purchase average and picture for the item
' code and unit typed on this form, then shows it. When this form closes and the saved settings
' select it as the default form with program exit enabled, every open form is closed.
Partial Public Class touch
    Inherits System.Windows.Forms.Form

    Private Sub Button13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Not String.IsNullOrEmpty(k_n_nom0.Text) Then
            ' Single quotes are doubled so a code containing an apostrophe stays inside the SQL
            ' literal; every criterion below escapes the same way.
            Dim pic As String = DLookup("Txte_image", "kinds", "k_code ='" & k_n_nom0.Text.Replace("'", "''") & "'")
            memo.a2.Text = DLookup("k_unit_price1", "kind_in", "k_code='" & k_n_nom0.Text.Replace("'", "''") & "' and k_unit_name='" & k_unit_name0.Text.Replace("'", "''") & "'")
            memo.a3.Text = DLookup("k_unit_price2", "kind_in", "k_code='" & k_n_nom0.Text.Replace("'", "''") & "' and k_unit_name='" & k_unit_name0.Text.Replace("'", "''") & "'")
            memo.a4.Text = DLookup("k_unit_price3", "kind_in", "k_code='" & k_n_nom0.Text.Replace("'", "''") & "' and k_unit_name='" & k_unit_name0.Text.Replace("'", "''") & "'")
            memo.a5.Text = NZ(DLast("oto", "sf_sale", "last_sale_for_cust", "sf_k_code='" & k_n_nom0.Text.Replace("'", "''") & "' and sf_k_unit_name='" & k_unit_name0.Text.Replace("'", "''") & "'"))

            memo.a6.Text = NZ(DLookup("k_uint_puy", "kind_in", "k_code='" & k_n_nom0.Text.Replace("'", "''") & "' and k_unit_name ='" & k_unit_name0.Text.Replace("'", "''") & "'"))
            memo.a7.Text = NZ(DLast("oto", "sf_cost", "sub_purch", "sf_k_code='" & k_n_nom0.Text.Replace("'", "''") & "' and sf_k_unit_name='" & k_unit_name0.Text.Replace("'", "''") & "'"))

            ' The purchase average is rounded to two decimals, e.g. 12.3456 becomes 12.35.
            memo.a8.Text = Math.Round(NZ(DLookup("av", "purch_av", "sf_k_code= '" & k_n_nom0.Text.Replace("'", "''") & "' and sf_k_unit_name= '" & k_unit_name0.Text.Replace("'", "''") & "'")), 2)
            If Not String.IsNullOrEmpty(pic) Then
                ' The old image is disposed only after the new one is assigned, so the picture box
                ' never holds a disposed image and the file lock from Image.FromFile is released.
                Dim oldImage As Image = memo.Pic1.Image
                memo.Pic1.Image = Image.FromFile(DLookup2("img_path", "prop") & "\" & pic)
                If oldImage IsNot Nothing Then oldImage.Dispose()
            End If
            memo.Show()
        End If
    End Sub

    Private Sub touch_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        If Not String.IsNullOrEmpty(u_defult_form) And u_defult_form <> "بلا" Then
            If u_defult_form = "نقطة بيع لمس" Then
                ' The setting is stored as text, so it is compared with the string "True".
                If u_end_prog = "True" Then
                    Try
                        ' The loop runs backwards because closing a form removes it from
                        ' OpenForms, which would shift later indexes in a forward loop; if any
                        ' close throws, End stops the application.
                        For i As Integer = (My.Application.OpenForms.Count - 1) To 0 Step -1
                            My.Application.OpenForms(i).Close()
                        Next
                    Catch ex As Exception
                        End
                    End Try
                End If
            End If
        End If
    End Sub
End Class
