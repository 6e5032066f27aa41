' Shows one stored sales record and its item lines, read from SQL Server, and sets which grid
' columns and totals are visible from shared flags. res_Load fills in default store and box names
' and applies the visibility flags. t_Open_f_sale then loads the header row matching id_ky into a
' local DataSet that the header controls bind to, and loads the item rows into DSet2 for the grid
' dg. The shared gerTotal helpers sum grid columns by index, and lok_b and unlok_b enable or
' disable the same five controls together.
Imports System.Data.SqlClient
Imports System.Drawing.Printing
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraReports.UI

Public Class res

#Region "Sub "
    ''' <summary>
    ''' Disables memo, reference, grid, store and box together; unlok_b restores exactly the same
    ''' set.
    ''' </summary>
    Sub lok_b()
        fs_memo.Enabled = False
        fs_ref.Enabled = False
        dg.Enabled = False
        stor_name.Enabled = False
        box_name.Enabled = False

    End Sub
    Sub unlok_b()
        fs_memo.Enabled = True
        fs_ref.Enabled = True
        dg.Enabled = True
        stor_name.Enabled = True
        box_name.Enabled = True
    End Sub
    Sub cleartxt()
    End Sub
    ''' <summary>
    ''' Resets the header to today's date and the current time, blanks the text fields and puts zero
    ''' in every amount box, so the totals start from "0" and not from empty text.
    ''' </summary>
    Sub cleartxt2()

        s_date.EditValue = Date.Today
        s_time.EditValue = DateTime.Now()
        fs_ref.Text = ""
        ac_code0.Text = ""
        ac_name0.Text = ""

        fs_total.Text = 0
        fs_khasm_p.Text = 0
        fs_khasm_c.Text = 0
        fs_safi.Text = 0
        fs_safi_a.Text = 0
        f_tax.Text = 0
        fs_madfo.Text = 0
        fs_baki.Text = 0
        fs_tak.Text = 0
        mandop.Text = ""
        TotalAmount.Text = 0.0
    End Sub

#End Region

#Region "Button "
    ''' <summary>
    ''' Closes and disposes the form, then closes kind_in; any error from that last call is ignored.
    ''' </summary>
    Private Sub Button10_Click(sender As Object, e As EventArgs) Handles Button10.Click
        Me.Close()
        Dispose()
        On Error Resume Next
        kind_in.Close()

    End Sub

#End Region

    ''' <summary>
    ''' DSet2 is declared at class level, so the grid's data source outlives t_Open_f_sale, and each
    ''' Fill adds rows to whatever sf_sale already holds.
    ''' </summary>
    Dim DSet1 As New DataSet
    Dim DSet2 As New DataSet
    Dim da1 As New SqlDataAdapter(SQLstr_f_sale, Conn)
    Dim CON As New ClassConvertNO
    Dim safi_am_0 As Double = 0
    Private Sub res_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Split1.Panel2Collapsed = True

        stor_name.Text = My.Settings.default_stor
        box_name.Text = def_box
        ' Errors from here on are skipped, so a column name the grid lacks does not stop the
        ' remaining visibility settings.
        On Error Resume Next
        ' Each flag is compared as the text "True" or "False"; any other value leaves that
        ' column's designer visibility as it is.
        If u_v_f1 = "True" Then
            dg.Columns("sf_k_unit_name").Visible = True
        ElseIf u_v_f1 = "False" Then
            dg.Columns("sf_k_unit_name").Visible = False
        End If

        If u_v_f2 = "True" Then
            dg.Columns("model").Visible = True
        ElseIf u_v_f2 = "False" Then
            dg.Columns("model").Visible = False
        End If
        ' The sf_raseed column is hidden whatever the flags say.
        dg.Columns("sf_raseed").Visible = False
        If u_v_f4 = "True" Then
            dg.Columns("sf_khasm_p").Visible = True
        ElseIf u_v_f4 = "False" Then
            dg.Columns("sf_khasm_p").Visible = False
        End If

        If u_v_f5 = "True" Then
            dg.Columns("sf_khasm_c").Visible = True
        ElseIf u_v_f5 = "False" Then
            dg.Columns("sf_khasm_c").Visible = False
        End If

        If u_v_f6 = "True" Then
            dg.Columns("serials").Visible = True
        ElseIf u_v_f6 = "False" Then
            dg.Columns("serials").Visible = False
        End If

        If u_v_f7 = "True" Then
            dg.Columns("shohna").Visible = True
        ElseIf u_v_f7 = "False" Then
            dg.Columns("shohna").Visible = False
        End If
        If u_reph_view = "True" Then
            dg.Columns("sf_reph").Visible = True
        ElseIf u_reph_view = "False" Then
            dg.Columns("sf_reph").Visible = False
        End If

        If u_cost_view = "True" Then
            dg.Columns("sf_cost").Visible = True
        ElseIf u_cost_view = "False" Then
            dg.Columns("sf_cost").Visible = False
        End If
        ' tax_ok0 acts as a master switch: when it is on, the grid's tax column follows
        ' tax_view_a0 and the tax total box and its label follow tax_view0; when it is off, all
        ' three are hidden.
        If tax_ok0 = True Then
            dg.Columns("sf_tax").Visible = tax_view_a0
            f_tax.Visible = tax_view0
            lf_tax.Visible = tax_view0
        Else
            dg.Columns("sf_tax").Visible = False
            f_tax.Visible = False
            lf_tax.Visible = False
        End If
        If u_am_raseed = "True" Then
            am1.Visible = True
            am2.Visible = True
        ElseIf u_am_raseed = "False" Then
            am1.Visible = False
            am2.Visible = False
        End If

    End Sub

    ''' <summary>
    ''' Returns the index of the first row whose cell in column c matches s, ignoring case, or -1
    ''' when no row matches or the grid is empty. Every cell searched must hold a value, because
    ''' ToString is called on it.
    ''' </summary>
    Public Shared Function checkGrid(ByVal s As String, ByVal dg As DataGridView, ByVal c As Int16) As Integer
        Dim res As Int16 = -1
        Dim i As Int16
        For i = 0 To dg.RowCount - 1
            If s.ToUpper = dg.Item(c, i).Value.ToString.ToUpper Then
                res = i
                Exit For
            End If
        Next
        Return res
    End Function
    ''' <summary>
    ''' Sums column c, with each cell parsed by Val, so text that is not numeric counts as 0. For
    ''' example, cells "3", "2.5" and "abc" give 5.5.
    ''' </summary>
    Public Shared Function gerTotal(ByVal dg As DataGridView, ByVal c As Integer) As Decimal
        Dim res As Decimal
        Dim i As Int16
        For i = 0 To dg.RowCount - 1
            res += Val(dg.Item(c, i).Value)
        Next
        Return res
    End Function
    ''' <summary>
    ''' Adds column c only for rows whose column w parses above zero. For example, rows (amount 100,
    ''' tax 5) and (50, 0) give 100.
    ''' </summary>
    Public Shared Function gerTotal_tax(ByVal dg As DataGridView, ByVal c As Integer, ByVal w As Integer) As Decimal
        Dim res As Decimal
        Dim i As Int16
        For i = 0 To dg.RowCount - 1
            If Val(dg.Item(w, i).Value) > 0 Then
                res += Val(dg.Item(c, i).Value)
            Else
                res += 0
            End If
        Next
        Return res
    End Function
    ''' <summary>
    ''' Adds column c only for rows whose column w compares equal to "True".
    ''' </summary>
    Public Shared Function gerTotal_shamel(ByVal dg As DataGridView, ByVal c As Integer, ByVal w As Integer) As Decimal
        Dim res As Decimal
        Dim i As Int16
        For i = 0 To dg.RowCount - 1
            If dg.Item(w, i).Value = "True" Then
                res += Val(dg.Item(c, i).Value)
            Else
                res += 0
            End If
        Next
        Return res
    End Function

    Private Sub ReportOnStartPrint(ByVal sender As Object, ByVal e As DevExpress.XtraPrinting.PrintDocumentEventArgs)
        ' Sets the number of printed copies from c_print before the print job begins.
        e.PrintDocument.PrinterSettings.Copies = c_print ' printer's copy number.
    End Sub

    ''' <summary>
    ''' id_ky.Text must hold the wanted key before this runs. The header bindings are added on every
    ''' call, and a control can hold only one binding per property, so this is meant to run once per
    ''' form instance.
    ''' </summary>
    Sub t_Open_f_sale()
        Try
            Dim Dset As New DataSet
            Dim da1 As New SqlDataAdapter(SQLstr_f_sale, Conn)
            Dset.Clear()
            da1.SelectCommand.Parameters.AddWithValue("@id_ky", id_ky.Text)
            da1.Fill(Dset, "f_slae")

            ' Binding id_ky to the loaded row puts the row's own key back into id_ky, and the item
            ' query below reads that value.
            oto.DataBindings.Add("Text", Dset, "f_slae.oto")
            fs_code.DataBindings.Add("text", Dset, "f_slae.fs_code")
            s_date.DataBindings.Add("EditValue", Dset, "f_slae.fs_date")
            s_time.DataBindings.Add("EditValue", Dset, "f_slae.fs_time")
            box_name.DataBindings.Add("text", Dset, "f_slae.box_name")
            stor_name.DataBindings.Add("Text", Dset, "f_slae.stor_name")
            mandop.DataBindings.Add("Text", Dset, "f_slae.mandop")
            fs_ref.DataBindings.Add("Text", Dset, "f_slae.fs_ref")
            ac_code0.DataBindings.Add("Text", Dset, "f_slae.ac_code")
            ac_name0.DataBindings.Add("Text", Dset, "f_slae.ac_name")

            fs_total.DataBindings.Add("Text", Dset, "f_slae.fs_total")
            fs_khasm_p.DataBindings.Add("Text", Dset, "f_slae.fs_khasm_p")
            fs_khasm_c.DataBindings.Add("Text", Dset, "f_slae.fs_khasm_c")
            fs_safi.DataBindings.Add("Text", Dset, "f_slae.fs_safi")
            f_tax.DataBindings.Add("Text", Dset, "f_slae.f_tax")
            fs_safi_a.DataBindings.Add("Text", Dset, "f_slae.fs_safi_a")
            fs_madfo.DataBindings.Add("Text", Dset, "f_slae.fs_madfo")
            fs_baki.DataBindings.Add("Text", Dset, "f_slae.fs_baki")
            fs_tak.DataBindings.Add("Text", Dset, "f_slae.fs_tak")
            fs_memo.DataBindings.Add("Text", Dset, "f_slae.fs_memo")
            id_ky.DataBindings.Add("Text", Dset, "f_slae.id_ky")


            ' The bindings have already pushed the current row into fs_safi_a, so TotalAmount
            ' takes the loaded net amount.
            TotalAmount.Text = fs_safi_a.Text
        Catch ex As System.Data.SqlClient.SqlException
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SQL Error")

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "General Error")

        End Try
        Try
            dg.Rows.Clear()


            Conn.Open()
            Dim da As New SqlDataAdapter(SQLstr_sf_sale, Conn)
            da.SelectCommand.Parameters.AddWithValue("@id_ky", id_ky.Text)

            da.Fill(DSet2, "sf_sale")

            Conn.Close()
            ' The grid columns are mapped by position, so the designer column order must match
            ' these indexes. Columns 0, 19 and 20 get no data field; column 0 is filled with row
            ' numbers below.
            dg.AutoGenerateColumns = False
            dg.Columns.Item(1).DataPropertyName = "sf_k_code"
            dg.Columns.Item(2).DataPropertyName = "sf_k_name"
            dg.Columns.Item(3).DataPropertyName = "sf_k_unit_name"
            dg.Columns.Item(4).DataPropertyName = "sf_raseed"
            dg.Columns.Item(5).DataPropertyName = "sf_count"
            dg.Columns.Item(6).DataPropertyName = "sf_sale"
            dg.Columns.Item(7).DataPropertyName = "sf_b_total"
            dg.Columns.Item(8).DataPropertyName = "sf_khasm_p"
            dg.Columns.Item(9).DataPropertyName = "sf_khasm_c"
            dg.Columns.Item(10).DataPropertyName = "sf_a_total"
            dg.Columns.Item(11).DataPropertyName = "sf_tax"
            dg.Columns.Item(12).DataPropertyName = "sf_total"
            dg.Columns.Item(13).DataPropertyName = "sf_cost"
            dg.Columns.Item(14).DataPropertyName = "sf_reph"
            dg.Columns.Item(15).DataPropertyName = "serials"
            dg.Columns.Item(16).DataPropertyName = "shohna"
            dg.Columns.Item(17).DataPropertyName = "tot"
            dg.Columns.Item(18).DataPropertyName = "fs_code"
            dg.Columns.Item(21).DataPropertyName = "model"
            dg.Columns.Item(22).DataPropertyName = "edit"
            dg.Columns.Item(23).DataPropertyName = "wasf"
            dg.Columns.Item("id_ky1").DataPropertyName = "id_ky"
            dg.Columns.Item("shamel").DataPropertyName = "shamel"

            dg.DataSource = DSet2
            dg.DataMember = "sf_sale"
        Catch ex As System.Data.SqlClient.SqlException
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SQL Error")

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "General Error")

        Finally
            Conn.Close()
        End Try

        ' Column 5 is sf_count, so unit_count is the total quantity. For example, lines of 2 and 3
        ' give 5, and the rows are numbered 1 and 2.
        unit_count.Text = Val(gerTotal(dg, 5))
        For i As Integer = 0 To dg.RowCount - 1
            dg.Rows(i).Cells(0).Value = i + 1
        Next
    End Sub

    Private Sub dg_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles dg.CellContentClick
        On Error Resume Next
        ' Acts only while a row is selected and reads from the first selected row; clicks on
        ' header cells (index -1) are ignored.
        If dg.SelectedRows.Count > 0 Then
            If e.ColumnIndex = -1 Or e.RowIndex = -1 Then Exit Sub
            If dg.Columns(e.ColumnIndex).Name = "edit" Then

                kind_prop.Lbl1.Text = dg.SelectedRows.Item(0).Cells("sf_k_name").Value
                ' Convert.ToString turns an empty or DBNull cell into an empty string before it is
                ' copied into the kind_prop fields.
                kind_prop.serials.Text = Convert.ToString(dg.SelectedRows.Item(0).Cells("serials").Value)
                kind_prop.shohna.Text = Convert.ToString(dg.SelectedRows.Item(0).Cells("shohna").Value)
                kind_prop.wasf.Text = Convert.ToString(dg.SelectedRows.Item(0).Cells("wasf").Value)
                ' The frm and f texts are set before kind_prop is shown modally, so the dialog can
                ' read them when it opens.
                kind_prop.frm.Text = "edit"
                kind_prop.f.Text = "_000_welnerex11"
                kind_prop.ShowDialog()

            End If
        Else
            msgbox_f0("اختر صنف للتعديل عليه")

        End If

    End Sub

    Private Sub dg_CellFormatting(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellFormattingEventArgs) Handles dg.CellFormatting
        With dg
            ' Gives plain rows and alternating rows two different background colours; these styles
            ' are applied again on every formatting event.
            .RowsDefaultCellStyle.BackColor = Color.Gainsboro
            .AlternatingRowsDefaultCellStyle.BackColor = Color.GhostWhite
        End With
    End Sub



End Class
