' Backs a sale form's on-screen quick-pick panel and its running totals. Button11_Click shows or
' hides a lower split panel and, the first time it opens, labels twenty touch buttons with the
' products assigned to slots 1 to 20. Button14_Click removes the selected line from the grid dg.
' Both deleting and any other change to the lines depend on resum_count, which rebuilds every
' total field from grid column sums, so it must be called after each edit to dg.
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Partial Public Class f_sale
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Toggles Split1's lower panel. Whether the touch buttons get loaded depends only on
    ''' btuch1.Tag, so the twenty lookups run at most once per form instance while that Tag stays
    ''' filled.
    ''' </summary>
    Private Sub Button11_Click(sender As System.Object, e As System.EventArgs)
        If Split1.Panel2Collapsed Then
            Split1.Panel2Collapsed = False
            ' An empty Tag on the first button means the buttons have not been loaded yet.
            ' Database changes to the touch slots show up only in a new form instance.
            If String.IsNullOrEmpty(btuch1.Tag) Then
                ' Each slot n reads the kinds_units barcode whose touch column equals n, and the
                ' button keeps that barcode in its Tag.
                btuch1.Tag = Nz(DLookup("k_unit_barcode", "kinds_units", "touch='1'"))
                ' When the Tag is "0", the item-name lookup is skipped and the button keeps its
                ' designer text.
                If btuch1.Tag <> "0" Then
                    btuch1.Text = DLookup("k_name", "f_in", "k_unit_barcode='" & btuch1.Tag & "'")
                End If

                btuch2.Tag = Nz(DLookup("k_unit_barcode", "kinds_units", "touch='2'"))
                If btuch2.Tag <> "0" Then
                    btuch2.Text = DLookup("k_name", "f_in", "k_unit_barcode='" & btuch2.Tag & "'")
                End If
                btuch3.Tag = Nz(DLookup("k_unit_barcode", "kinds_units", "touch='3'"))
                If btuch3.Tag <> "0" Then
                    btuch3.Text = DLookup("k_name", "f_in", "k_unit_barcode='" & btuch3.Tag & "'")
                End If

                btuch4.Tag = Nz(DLookup("k_unit_barcode", "kinds_units", "touch='4'"))
                If btuch4.Tag <> "0" Then
                    btuch4.Text = DLookup("k_name", "f_in", "k_unit_barcode='" & btuch4.Tag & "'")
                End If

                btuch5.Tag = Nz(DLookup("k_unit_barcode", "kinds_units", "touch='5'"))
                If btuch5.Tag <> "0" Then
                    btuch5.Text = DLookup("k_name", "f_in", "k_unit_barcode='" & btuch5.Tag & "'")
                End If

                btuch6.Tag = Nz(DLookup("k_unit_barcode", "kinds_units", "touch='6'"))
                If btuch6.Tag <> "0" Then
                    btuch6.Text = DLookup("k_name", "f_in", "k_unit_barcode='" & btuch6.Tag & "'")
                End If

                btuch7.Tag = Nz(DLookup("k_unit_barcode", "kinds_units", "touch='7'"))
                If btuch7.Tag <> "0" Then
                    btuch7.Text = DLookup("k_name", "f_in", "k_unit_barcode='" & btuch7.Tag & "'")
                End If

                btuch8.Tag = Nz(DLookup("k_unit_barcode", "kinds_units", "touch='8'"))
                If btuch8.Tag <> "0" Then
                    btuch8.Text = DLookup("k_name", "f_in", "k_unit_barcode='" & btuch8.Tag & "'")
                End If

                btuch9.Tag = Nz(DLookup("k_unit_barcode", "kinds_units", "touch='9'"))
                If btuch9.Tag <> "0" Then
                    btuch9.Text = DLookup("k_name", "f_in", "k_unit_barcode='" & btuch9.Tag & "'")
                End If

                btuch10.Tag = Nz(DLookup("k_unit_barcode", "kinds_units", "touch='10'"))
                If btuch10.Tag <> "0" Then
                    btuch10.Text = DLookup("k_name", "f_in", "k_unit_barcode='" & btuch10.Tag & "'")
                End If


                btuch11.Tag = Nz(DLookup("k_unit_barcode", "kinds_units", "touch='11'"))
                If btuch11.Tag <> "0" Then
                    btuch11.Text = DLookup("k_name", "f_in", "k_unit_barcode='" & btuch11.Tag & "'")
                End If

                btuch12.Tag = Nz(DLookup("k_unit_barcode", "kinds_units", "touch='12'"))
                If btuch12.Tag <> "0" Then
                    btuch12.Text = DLookup("k_name", "f_in", "k_unit_barcode='" & btuch12.Tag & "'")
                End If

                btuch13.Tag = Nz(DLookup("k_unit_barcode", "kinds_units", "touch='13'"))
                If btuch13.Tag <> "0" Then
                    btuch13.Text = DLookup("k_name", "f_in", "k_unit_barcode='" & btuch13.Tag & "'")
                End If

                btuch14.Tag = Nz(DLookup("k_unit_barcode", "kinds_units", "touch='14'"))
                If btuch14.Tag <> "0" Then
                    btuch14.Text = DLookup("k_name", "f_in", "k_unit_barcode='" & btuch14.Tag & "'")
                End If

                btuch15.Tag = Nz(DLookup("k_unit_barcode", "kinds_units", "touch='15'"))
                If btuch15.Tag <> "0" Then
                    btuch15.Text = DLookup("k_name", "f_in", "k_unit_barcode='" & btuch15.Tag & "'")
                End If

                btuch16.Tag = Nz(DLookup("k_unit_barcode", "kinds_units", "touch='16'"))
                If btuch16.Tag <> "0" Then
                    btuch16.Text = DLookup("k_name", "f_in", "k_unit_barcode='" & btuch16.Tag & "'")
                End If

                btuch17.Tag = Nz(DLookup("k_unit_barcode", "kinds_units", "touch='17'"))
                If btuch17.Tag <> "0" Then
                    btuch17.Text = DLookup("k_name", "f_in", "k_unit_barcode='" & btuch17.Tag & "'")
                End If

                btuch18.Tag = Nz(DLookup("k_unit_barcode", "kinds_units", "touch='18'"))
                If btuch18.Tag <> "0" Then
                    btuch18.Text = DLookup("k_name", "f_in", "k_unit_barcode='" & btuch18.Tag & "'")
                End If
                btuch19.Tag = Nz(DLookup("k_unit_barcode", "kinds_units", "touch='19'"))
                If btuch19.Tag <> "0" Then
                    btuch19.Text = DLookup("k_name", "f_in", "k_unit_barcode='" & btuch19.Tag & "'")
                End If
                btuch20.Tag = Nz(DLookup("k_unit_barcode", "kinds_units", "touch='20'"))
                If btuch20.Tag <> "0" Then
                    btuch20.Text = DLookup("k_name", "f_in", "k_unit_barcode='" & btuch20.Tag & "'")
                End If


            End If


            ' Places the splitter so that about 145 pixels stay below it, measured from the
            ' current Split1 height.
            Split1.SplitterDistance = Val(Split1.Height) - 145
        ElseIf Split1.Panel2Collapsed = False Then
            ' Collapsing also resets the splitter position, so the next expansion opens at the
            ' same offset.
            Split1.Panel2Collapsed = True
            Split1.SplitterDistance = Val(Split1.Height) - 145
        End If


    End Sub

    Private Sub Button14_Click(sender As System.Object, e As System.EventArgs) Handles Button14.Click
        ' Only the first selected row is removed, even when several rows are selected.
        If dg.SelectedRows.Count > 0 Then
            ' Unbound rows are removed from the grid directly. Bound rows are deleted through
            ' their DataRowView, which marks the row deleted in its DataTable so the change can be
            ' saved later.
            If dg.DataSource Is Nothing Then dg.Rows.Remove(dg.SelectedRows(0)) Else CType(dg.SelectedRows(0).DataBoundItem, DataRowView).Delete()

            ' Totals are recomputed before the selection is cleared, so the summary fields match
            ' the remaining lines.
            resum_count()
            dg.ClearSelection()
        Else
            msgbox_f0("اختر صنف لحذفه")
        End If
    End Sub

    ''' <summary>
    ''' Fills every summary field from gerTotal values for dg columns 5, 7, 9, 11, 12, 13 and 14.
    ''' The discount in fs_khasm_c is subtracted from the subtotal (fs_safi), the grand total and
    ''' the fs_reph figure.
    ''' </summary>
    Sub resum_count()
        unit_count.Text = Val(gerTotal(dg, 5))

        ' Subtotal is column 7 minus column 9, for example 150 − 20 = "130.00". The "#.00" format
        ' prints zero as ".00", which Val still reads back as 0.
        fs_total.Text = (Val(gerTotal(dg, 7)) - Val(gerTotal(dg, 9))).ToString("#.00")
        fs_safi.Text = (Val(fs_total.Text) - Val(Nz(fs_khasm_c.Text))).ToString("#.00")


        f_tax.Text = Val(gerTotal(dg, 11)).ToString("#.00")
        ' The grand total takes the column 12 sum minus the discount. Net payable (fs_safi_a)
        ' copies it, so it also includes tax from column 11.
        TotalAmount.Text = (Val(gerTotal(dg, 12)) - Val(Nz(fs_khasm_c.Text))).ToString("#.00")


        fs_safi_a.Text = Val(TotalAmount.Text).ToString("#.00")
        fs_reph.Text = (Val(gerTotal(dg, 14)) - Val(Nz(fs_khasm_c.Text))).ToString("#.00")
        ' The remaining balance is recomputed only for the two known payment methods. Any other
        ' EditValue leaves fs_baki as it was.
        If fs_pmethod.EditValue = "نقدي" Then

            ' A cash sale forces the paid field to 0, so the balance equals the full net amount,
            ' for example 130.00 − 0 = "130.00".
            fs_madfo.Text = 0
            fs_baki.Text = (Val(Nz(fs_safi_a.Text) - Nz(fs_madfo.Text))).ToString("#.00")
        ElseIf fs_pmethod.EditValue = "آجل" Then
            fs_baki.Text = (Val(Nz(fs_safi_a.Text) - Nz(fs_madfo.Text))).ToString("#.00")
        End If

        ' fs_tak takes the column 13 sum unformatted, unlike the other currency fields.
        fs_tak.Text = Val(gerTotal(dg, 13))

    End Sub


    Private Sub Button7_Click(sender As System.Object, e As System.EventArgs)
    End Sub

End Class
