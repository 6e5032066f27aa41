' Fills a detail popup form, memo, for one item code and unit name: three unit prices, a last-sale
' and a last-cost figure, two place fields, an average cost, an optional picture and a per-store
' list from f_in_2. Button13 reads these from the k_n_nom0 field group and Button7 from the
' matching *_ent group; fill_rassed and fill_rassed_ent are the list-filling halves of those two
' paths. Each button fills memo completely, then calls its list routine, then shows memo. The
' k_n_nom_ent key handlers feed the typed text into the kind_in lookup form and move focus into
' its list.
Option Explicit On
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors
Partial Public Class entag
    Inherits System.Windows.Forms.Form

    Friend WithEvents Pic1 As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' Clicked in code by k_n_nom_ent_KeyDown when Down is pressed over a non-empty code.
    ''' </summary>
    Friend WithEvents But7_ent As System.Windows.Forms.Button

    ''' <summary>
    ''' Doubles each single quote so the text can sit inside a quoted literal in the DLookup and
    ''' DLast criteria strings, e.g. O'Neil becomes O''Neil; Nothing yields an empty string.
    ''' </summary>
    Private Function sql_lit(ByVal s As String) As String
        If s Is Nothing Then Return String.Empty
        Return s.Replace("'", "''")
    End Function

    ''' <summary>
    ''' With an empty k_n_nom0 nothing is filled and memo is not shown.
    ''' </summary>
    Private Sub Button13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button13.Click
        If String.IsNullOrEmpty(k_n_nom0.Text) Then
        Else
            ' Image file name for the item, used after the prices are loaded; an empty result
            ' skips the picture swap.
            Dim s0 As String = DLookup("Txte_image", "kinds", "k_code ='" & sql_lit(k_n_nom0.Text) & "'")

            memo.a2.Text = DLookup("k_unit_price1", "kind_in", "k_code='" & sql_lit(k_n_nom0.Text) & "' and k_unit_name='" & sql_lit(k_unit_name0.Text) & "'")
            memo.a3.Text = DLookup("k_unit_price2", "kind_in", "k_code='" & sql_lit(k_n_nom0.Text) & "' and k_unit_name='" & sql_lit(k_unit_name0.Text) & "'")
            memo.a4.Text = DLookup("k_unit_price3", "kind_in", "k_code='" & sql_lit(k_n_nom0.Text) & "' and k_unit_name='" & sql_lit(k_unit_name0.Text) & "'")
            ' a5 and the later lookups pass through NZ, while a2 to a4 take the DLookup result
            ' directly.
            memo.a5.Text = NZ(DLast("oto", "sf_sale", "last_sale_for_cust", "sf_k_code='" & sql_lit(k_n_nom0.Text) & "' and sf_k_unit_name='" & sql_lit(k_unit_name0.Text) & "'"))
            memo.a6.Text = NZ(DLookup("k_uint_puy", "kind_in", "k_code='" & sql_lit(k_n_nom0.Text) & "' and k_unit_name ='" & sql_lit(k_unit_name0.Text) & "'"))
            memo.a7.Text = NZ(DLast("oto", "sf_cost", "sub_purch", "sf_k_code='" & sql_lit(k_n_nom0.Text) & "' and sf_k_unit_name='" & sql_lit(k_unit_name0.Text) & "'"))
            memo.place1.Text = NZ(DLookup("place1", "kinds", "k_code='" & sql_lit(k_n_nom0.Text) & "' "))
            memo.place2.Text = NZ(DLookup("place2", "kinds", "k_code='" & sql_lit(k_n_nom0.Text) & "' "))

            Dim p_avr As Double = 0
            ' A value of chk_raseed minus ssm below 1 takes the stored k_uint_puy from f_in.
            ' Otherwise an average is built from the newest p_avrg rows.
            If Val(NZ(chk_raseed.Text) - Val(ssm.Text)) < 1 Then
                memo.a8.Text = NZ(DLookup("k_uint_puy", "f_in", "k_code='" & sql_lit(k_n_nom0.Text) & "' and k_unit_name ='" & sql_lit(k_unit_name0.Text) & "'"))
            ElseIf Val(NZ(chk_raseed.Text) - Val(ssm.Text)) >= 1 Then
                ' this prc is complete entries of f_in_2 like of any kind

                Dim SqlStr As String = ""
                ' Rows come newest first (fs_date DESC), so the running average below weighs the
                ' latest entries.
                SqlStr = "SELECT * from p_avrg "
                SqlStr = SqlStr + " WHERE sf_k_code =@sf_k_code And sf_k_unit_name =@sf_k_unit_name"
                SqlStr = SqlStr + " Order By fs_date DESC"

                ' Conn is opened here without a state check; the Finally closes it even when Fill
                ' throws.
                Conn.Open()
                Dim cmd_ent As New SqlCommand(SqlStr, Conn)
                cmd_ent.Parameters.AddWithValue("@sf_k_code", k_n_nom0.Text)
                cmd_ent.Parameters.AddWithValue("@sf_k_unit_name", k_unit_name0.Text)
                Dim da_ent As New SqlDataAdapter(cmd_ent)
                Dim ds_ent As New DataSet()

                Try
                    da_ent.Fill(ds_ent, "Tablev")
                Finally
                    Conn.Close()
                End Try

                Dim j As Integer = 0
                Dim sumrasd_ent As Double = 0
                Dim sumvo_ent As Double = 0

                ' Running weighted average: the sf_cost × sf_count total over the sf_count total,
                ' rounded to 2 places, stopping once the summed counts reach chk_raseed minus ssm.
                ' Example with a target of 8: row 1 has cost 10 and count 4, giving 40/4 = 10, and
                ' 4 < 8 so it continues; row 2 has cost 12 and count 6, giving 112/10 = 11.2, and
                ' 10 ≥ 8 so it stops. The last row counts in full. With no rows a8 shows 0.
                For j = 0 To ds_ent.Tables(0).Rows.Count - 1
                    sumvo_ent = sumvo_ent + Val(ds_ent.Tables(0).Rows(j)("sf_cost").ToString) * Val(ds_ent.Tables(0).Rows(j)("sf_count").ToString)
                    sumrasd_ent = sumrasd_ent + Val(ds_ent.Tables(0).Rows(j)("sf_count").ToString)
                    p_avr = Math.Round((sumvo_ent / sumrasd_ent), 2)
                    If (sumrasd_ent >= Val(chk_raseed.Text) - Val(ssm.Text)) Then
                        Exit For
                    End If
                Next j
                memo.a8.Text = p_avr
            End If
            If Not String.IsNullOrEmpty(s0) Then
                ' The previous image is kept so it can be disposed after the new one is assigned,
                ' releasing its resources instead of leaving them to the garbage collector.
                Dim old_img As Image = memo.Pic1.Image
                ' Full path is the img_path value from prop, a backslash, then the stored file
                ' name.
                memo.Pic1.Image = Image.FromFile(DLookup2("img_path", "prop") & "\" & s0)
                If old_img IsNot Nothing Then old_img.Dispose()
            End If
            ' Runs after all the memo fields are set and before memo.Show, so the form appears
            ' with its store list already filled.
            fill_rassed()
            memo.Show()
        End If
    End Sub

    ''' <summary>
    ''' Lists each f_in_2 row for the item in memo.List1 as store name and raseed, clearing the old
    ''' entries first.
    ''' </summary>
    Public Sub fill_rassed()
        Try
            memo.List1.Items.Clear()
            ' An already-open Conn is closed first because opening an open SqlConnection throws.
            If Conn.State = ConnectionState.Open Then Conn.Close()
            Conn.Open()
            Dim cmd As SqlCommand
            Dim da As SqlDataAdapter
            Dim ds As DataSet
            Dim SqlStr As String = String.Empty
            ' The yr filter is applied only when u_fasl is "True". @yr is still added in both
            ' cases and is simply unused by the shorter query.
            If u_fasl = "True" Then
                SqlStr = "SELECT stor_name,raseed,k_nosale from f_in_2 where k_code=@k_code and k_unit_name=@k_unit_name and yr =@yr"
            Else
                SqlStr = "SELECT stor_name,raseed,k_nosale from f_in_2 where k_code=@k_code and k_unit_name=@k_unit_name "
            End If


            cmd = New SqlCommand(SqlStr, Conn)
            cmd.Parameters.AddWithValue("@k_code", k_n_nom0.Text)
            cmd.Parameters.AddWithValue("@k_unit_name", k_unit_name0.Text)
            cmd.Parameters.AddWithValue("@yr", "" & curnt_year)
            da = New SqlDataAdapter(cmd)

            ds = New DataSet()

            da.Fill(ds, "Table")

            Dim i As Integer = 0

            For i = 0 To ds.Tables(0).Rows.Count - 1
                ' Items(2) gives a three-element array; only the first two columns are filled and
                ' the third stays Nothing.
                Dim Items(2) As String
                Items(0) = ds.Tables(0).Rows(i)("stor_name").ToString
                Items(1) = ds.Tables(0).Rows(i)("raseed").ToString
                ' For rows where k_nosale reads as true, a fixed label replaces the raseed value.
                If ds.Tables(0).Rows(i)("k_nosale").ToString Then
                    Items(1) = "صنف خدمي"
                End If
                Dim ltv As New ListViewItem(Items)
                memo.List1.Items.Add(ltv)
            Next i
            Conn.Close()

        Catch ex As Exception
            MsgBox(ex.ToString)
            Conn.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Same as fill_rassed but keyed by k_n_nom0_ent and k_unit_name0_ent; it is called from
    ''' Button7_Click.
    ''' </summary>
    Public Sub fill_rassed_ent()
        Try
            memo.List1.Items.Clear()
            If Conn.State = ConnectionState.Open Then Conn.Close()
            Conn.Open()
            Dim cmd As SqlCommand
            Dim da As SqlDataAdapter
            Dim ds As DataSet
            Dim SqlStr As String = String.Empty
            If u_fasl = "True" Then
                SqlStr = "SELECT stor_name,raseed,k_nosale from f_in_2 where k_code=@k_code and k_unit_name=@k_unit_name and yr =@yr"
            Else
                SqlStr = "SELECT stor_name,raseed,k_nosale from f_in_2 where k_code=@k_code and k_unit_name=@k_unit_name "
            End If


            cmd = New SqlCommand(SqlStr, Conn)
            cmd.Parameters.AddWithValue("@k_code", k_n_nom0_ent.Text)
            cmd.Parameters.AddWithValue("@k_unit_name", k_unit_name0_ent.Text)
            cmd.Parameters.AddWithValue("@yr", "" & curnt_year)
            da = New SqlDataAdapter(cmd)

            ds = New DataSet()

            da.Fill(ds, "Table")

            Dim i As Integer = 0

            For i = 0 To ds.Tables(0).Rows.Count - 1
                Dim Items(2) As String
                Items(0) = ds.Tables(0).Rows(i)("stor_name").ToString
                Items(1) = ds.Tables(0).Rows(i)("raseed").ToString
                If ds.Tables(0).Rows(i)("k_nosale").ToString Then
                    Items(1) = "صنف خدمي"
                End If
                Dim ltv As New ListViewItem(Items)
                memo.List1.Items.Add(ltv)
            Next i
            Conn.Close()

        Catch ex As Exception
            MsgBox(ex.ToString)
            Conn.Close()
        End Try
    End Sub

    ''' <summary>
    ''' The *_ent twin of Button13_Click: the same lookups and average, read from the _ent fields,
    ''' ending in fill_rassed_ent.
    ''' </summary>
    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        If String.IsNullOrEmpty(k_n_nom0_ent.Text) Then
        Else
            Dim s0 As String = DLookup("Txte_image", "kinds", "k_code ='" & sql_lit(k_n_nom0_ent.Text) & "'")

            memo.a2.Text = DLookup("k_unit_price1", "kind_in", "k_code='" & sql_lit(k_n_nom0_ent.Text) & "' and k_unit_name='" & sql_lit(k_unit_name0_ent.Text) & "'")
            memo.a3.Text = DLookup("k_unit_price2", "kind_in", "k_code='" & sql_lit(k_n_nom0_ent.Text) & "' and k_unit_name='" & sql_lit(k_unit_name0_ent.Text) & "'")
            memo.a4.Text = DLookup("k_unit_price3", "kind_in", "k_code='" & sql_lit(k_n_nom0_ent.Text) & "' and k_unit_name='" & sql_lit(k_unit_name0_ent.Text) & "'")
            memo.a5.Text = NZ(DLast("oto", "sf_sale", "last_sale_for_cust", "sf_k_code='" & sql_lit(k_n_nom0_ent.Text) & "' and sf_k_unit_name='" & sql_lit(k_unit_name0_ent.Text) & "'"))
            memo.a6.Text = NZ(DLookup("k_uint_puy", "kind_in", "k_code='" & sql_lit(k_n_nom0_ent.Text) & "' and k_unit_name ='" & sql_lit(k_unit_name0_ent.Text) & "'"))
            memo.a7.Text = NZ(DLast("oto", "sf_cost", "sub_purch", "sf_k_code='" & sql_lit(k_n_nom0_ent.Text) & "' and sf_k_unit_name='" & sql_lit(k_unit_name0_ent.Text) & "'"))
            memo.place1.Text = NZ(DLookup("place1", "kinds", "k_code='" & sql_lit(k_n_nom0_ent.Text) & "' "))
            memo.place2.Text = NZ(DLookup("place2", "kinds", "k_code='" & sql_lit(k_n_nom0_ent.Text) & "' "))

            Dim p_avr As Double = 0
            ' Same split as Button13: a value below 1 takes f_in's k_uint_puy, otherwise the
            ' p_avrg weighted average is used.
            If Val(NZ(chk_raseed_ent.Text) - Val(ssm_ent.Text)) < 1 Then
                memo.a8.Text = NZ(DLookup("k_uint_puy", "f_in", "k_code='" & sql_lit(k_n_nom0_ent.Text) & "' and k_unit_name ='" & sql_lit(k_unit_name0_ent.Text) & "'"))
            ElseIf Val(NZ(chk_raseed_ent.Text) - Val(ssm_ent.Text)) >= 1 Then
                ' this prc is complete entries of f_in_2 like of any kind

                Dim SqlStr As String = ""
                SqlStr = "SELECT * from p_avrg "
                SqlStr = SqlStr + " WHERE sf_k_code =@sf_k_code And sf_k_unit_name =@sf_k_unit_name"
                SqlStr = SqlStr + " Order By fs_date DESC"

                Conn.Open()
                Dim cmd_ent As New SqlCommand(SqlStr, Conn)
                cmd_ent.Parameters.AddWithValue("@sf_k_code", k_n_nom0_ent.Text)
                cmd_ent.Parameters.AddWithValue("@sf_k_unit_name", k_unit_name0_ent.Text)
                Dim da_ent As New SqlDataAdapter(cmd_ent)
                Dim ds_ent As New DataSet()

                Try
                    da_ent.Fill(ds_ent, "Tablev")
                Finally
                    Conn.Close()
                End Try

                Dim j As Integer = 0
                Dim sumrasd_ent As Double = 0
                Dim sumvo_ent As Double = 0

                ' Same stopping rule as above, with chk_raseed_ent minus ssm_ent as the target
                ' count.
                For j = 0 To ds_ent.Tables(0).Rows.Count - 1
                    sumvo_ent = sumvo_ent + Val(ds_ent.Tables(0).Rows(j)("sf_cost").ToString) * Val(ds_ent.Tables(0).Rows(j)("sf_count").ToString)
                    sumrasd_ent = sumrasd_ent + Val(ds_ent.Tables(0).Rows(j)("sf_count").ToString)
                    p_avr = Math.Round((sumvo_ent / sumrasd_ent), 2)
                    If (sumrasd_ent >= Val(chk_raseed_ent.Text) - Val(ssm_ent.Text)) Then
                        Exit For
                    End If
                Next j
                memo.a8.Text = p_avr
            End If
            ' The picture is replaced only when a file name was found. The old image is disposed
            ' after the swap.
            If Not String.IsNullOrEmpty(s0) Then
                Dim old_img As Image = memo.Pic1.Image
                memo.Pic1.Image = Image.FromFile(DLookup2("img_path", "prop") & "\" & s0)
                If old_img IsNot Nothing Then old_img.Dispose()
            End If
            fill_rassed_ent()
            memo.Show()
        End If
    End Sub

    Private Sub k_n_nom_ent_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles k_n_nom_ent.KeyDown
        ' Down arrow first triggers But7_ent for a non-empty code, then moves into kind_in's list.
        If e.KeyCode = Keys.Down Then
            If k_n_nom_ent.Text.Length > 0 Then
                Call But7_ent.PerformClick()
            End If
            ' On Error Resume Next keeps an empty or unloaded kind_in list from raising when item
            ' 0 is selected and focused.
            On Error Resume Next
            kind_in.Focus()
            kind_in.ListView1.Items(0).Selected = True
            kind_in.ListView1.Items(0).Focused = True
        End If
    End Sub

    Private Sub k_n_nom_ent_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles k_n_nom_ent.KeyPress
        ' Enter (character 13) with an empty code keeps focus on the box; a non-empty code does
        ' nothing here.
        If Asc(e.KeyChar) = 13 Then
            If k_n_nom_ent.Text.Length = 0 Then
                k_n_nom_ent.Focus()
            Else

            End If
        End If
    End Sub

    Private Sub k_n_nom_ent_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles k_n_nom_ent.KeyUp

        ' Acts only while a kind_in form is already open, so typing refreshes its list rather than
        ' opening a new one.
        If Application.OpenForms.OfType(Of kind_in).Any Then
            If k_n_nom_ent.Text.Length > 0 Then

                ' Right-aligns kind_in with the text box and places it three box heights plus 5
                ' pixels below the box's top.
                kind_in.Left = k_n_nom_ent.Left + k_n_nom_ent.Width - kind_in.Width
                kind_in.Top = k_n_nom_ent.Top + 3 * k_n_nom_ent.Height + 5
                kind_in.s1.Text = k_n_nom_ent.Text
                kind_in.stor_name0.Text = stor_name_ent.Text
                ' "entag_ent" in kind_in.f marks which form and field group the lookup is serving.
                kind_in.f.Text = "entag_ent"
                kind_in.fill_all_kinds()
                kind_in.Show()
                ' Focus returns to the text box after kind_in.Show, so the user can keep typing
                ' while the list updates.
                k_n_nom_ent.Focus()
            End If
        End If
    End Sub

End Class
