Imports System.Data.SqlClient
Partial Public Class touch
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills the sixteen item buttons with the items of the category picked (t_group row g_nom =
    ''' tag01, linked to kinds.k_kind1 by its name): Text the item name, Tag the barcode of its
    ''' first unit ("0" when it has none), Image its picture from prop.img_path sized as toc does.
    ''' </summary>
    Sub sub_group()
        Dim btns() As Button = {tuch1, tuch2, tuch3, tuch4, tuch5, tuch6, tuch7, tuch8, tuch9, tuch10, tuch11, tuch12, tuch13, tuch14, tuch15, tuch16}
        Dim dt As New DataTable
        Dim da As New SqlDataAdapter("SELECT TOP 16 k.k_name, u.k_unit_barcode, k.Txte_image FROM kinds k INNER JOIN kinds_units u ON u.k_code = k.k_code " &
            "INNER JOIN t_group g ON g.g_name = k.k_kind1 WHERE g.g_nom = @g_nom AND u.k_unit_nom = 1 ORDER BY k.k_name", Conn)
        da.SelectCommand.Parameters.AddWithValue("@g_nom", Val(tag01.Text))
        Try
            da.Fill(dt)
        Catch ex As Exception
            msgbox_f0(ex.Message)
            Return
        End Try
        Dim p As String = Convert.ToString(DLookup2("img_path", "prop"))
        For i As Integer = 0 To dt.Rows.Count - 1
            btns(i).Text = dt.Rows(i)("k_name").ToString
            btns(i).Tag = If(dt.Rows(i)("k_unit_barcode").ToString = "", "0", dt.Rows(i)("k_unit_barcode").ToString)
            Dim img As String = dt.Rows(i)("Txte_image").ToString
            If img <> "" AndAlso System.IO.File.Exists(p & "\" & img) Then
                Using src As Image = Image.FromFile(p & "\" & img)
                    btns(i).Image = New Bitmap(src, btns(i).Width - CInt(btns(i).Width / 1.5), btns(i).Height - CInt(btns(i).Height / 5))
                End Using
            End If
        Next
    End Sub
End Class
