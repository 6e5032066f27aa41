' Maintains the settings form. It fills the store, box, user and unit lists, binds the form's
' controls to the single settings row of the prop table, and saves edits back through a command
' builder. It also opens the store, box and unit editor forms in new or edit mode and deletes
' stores, boxes and users. Every database call shares the one connection Conn, which each method
' opens and closes itself. t_Open_props must run before update_s, because it stores the select
' string that update_s builds its commands from. Each list's selection handler copies the key of
' the chosen row into a1 to a4, and the edit and delete buttons read those fields.
Imports DevExpress.XtraEditors
Imports System.Data.SqlClient

Partial Public Class props
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rebuilds units_list from the first two columns of units, in the table's column order.
    ''' Conn.Open sits outside the Try, so a failed open skips the Finally and the exception goes to
    ''' the caller. DBNull cells become empty strings through ToString.
    ''' </summary>
    Sub units_list_fill()
        Me.units_list.Items.Clear()
        Conn.Open()
        Try
            Dim SQLstr As String = String.Empty
            SQLstr = "SELECT * from units"
            Dim cmd2 = New SqlClient.SqlCommand(SQLstr, Conn)
            Dim da2 As New SqlClient.SqlDataAdapter(cmd2)
            Dim ds As New DataSet
            da2.Fill(ds, "Table")
            Dim i As Integer = 0
            Dim n As Integer = 0
            ' For example, three unit rows give items 0 to 2, with column 0 as the item text (the
            ' key later copied to a4) and column 1 as its subitem.
            For i = 0 To ds.Tables(0).Rows.Count - 1
                Dim rowArray(1) As String
                rowArray(0) = CStr(ds.Tables(0).Rows(i)(0).ToString)
                rowArray(1) = CStr(ds.Tables(0).Rows(i)(1).ToString)
                Dim x As New ListViewItem(rowArray)
                Me.units_list.Items.Add(x)

            Next i
        Finally
            Conn.Close()
        End Try

    End Sub


    ''' <summary>
    ''' Binds each control to a column of the current row of the props table, using the
    ''' "props.column" navigation path. Adding the same binding twice to a control throws, so this
    ''' runs once per form instance (from props_Load). SqlDataAdapter opens and closes Conn itself
    ''' during Fill.
    ''' </summary>
    Private Sub t_Open_props()
        Try

            ' Kept in GlobalVariables so update_s can rebuild an adapter on the same select and
            ' let SqlCommandBuilder derive its insert, update and delete statements.
            GlobalVariables.SQLstr_props = "SELECT * FROM prop"
            Dim da As New SqlDataAdapter(GlobalVariables.SQLstr_props, Conn)
            DataSet1.Clear()
            da.Fill(Me.DataSet1, "props")
            oto.DataBindings.Add("Text", DataSet1, "props.oto")
            copmpany_a.DataBindings.Add("text", Me.DataSet1, "props.copmpany_a")
            eta.DataBindings.Add("text", Me.DataSet1, "props.etA")
            copmpany_e.DataBindings.Add("text", Me.DataSet1, "props.copmpany_e")
            ete.DataBindings.Add("text", Me.DataSet1, "props.ete")
            v_hed_1.DataBindings.Add("Checked", Me.DataSet1, "props.v_hed_1")
            v_hed_2.DataBindings.Add("Checked", Me.DataSet1, "props.v_hed_2")
            v_hed_3.DataBindings.Add("Checked", Me.DataSet1, "props.v_hed_3")
            acount1.DataBindings.Add("Text", Me.DataSet1, "props.acount1")
            acount2.DataBindings.Add("Text", Me.DataSet1, "props.acount2")
            acount3.DataBindings.Add("Text", Me.DataSet1, "props.acount3")
            acount4.DataBindings.Add("Text", Me.DataSet1, "props.acount4")
            nombers.DataBindings.Add("Text", Me.DataSet1, "props.nombers")
            Txte_image.DataBindings.Add("Text", Me.DataSet1, "props.logo")
            img_path.DataBindings.Add("Text", Me.DataSet1, "props.img_path")
            curncy.DataBindings.Add("Text", Me.DataSet1, "props.curncy")
            sub_curncy.DataBindings.Add("Text", Me.DataSet1, "props.sub_curncy")
            tax_file.DataBindings.Add("Text", Me.DataSet1, "props.tax_file")
            tax_valu.DataBindings.Add("Text", Me.DataSet1, "props.tax_valu")
            tax_ok.DataBindings.Add("Checked", Me.DataSet1, "props.tax_ok")
            tax_kind.DataBindings.Add("Text", Me.DataSet1, "props.tax_kind")
            tax_e.DataBindings.Add("Checked", Me.DataSet1, "props.tax_e")
            bak.DataBindings.Add("Text", Me.DataSet1, "props.bak")
            lbl_sale1.DataBindings.Add("Text", Me.DataSet1, "props.lbl_sale1")
            lbl_sale2.DataBindings.Add("Text", Me.DataSet1, "props.lbl_sale2")
            lbl_sale3.DataBindings.Add("Text", Me.DataSet1, "props.lbl_sale3")
            ' EditValue is used on these editors, so they are bound to the editor's value rather
            ' than its text.
            p_cost.DataBindings.Add("EditValue", Me.DataSet1, "props.p_cost")
            g_cost.DataBindings.Add("EditValue", Me.DataSet1, "props.g_cost")
            separeat.DataBindings.Add("Checked", Me.DataSet1, "props.separeat")
            miz_ok.DataBindings.Add("Checked", Me.DataSet1, "props.miz_ok")
            miz_tall.DataBindings.Add("Text", Me.DataSet1, "props.miz_tall")
            miz_begn.DataBindings.Add("Text", Me.DataSet1, "props.miz_begn")
            miz_code.DataBindings.Add("Text", Me.DataSet1, "props.miz_code")
            miz_wzn.DataBindings.Add("Text", Me.DataSet1, "props.miz_wzn")
            taz.DataBindings.Add("Text", Me.DataSet1, "props.taz")
            rassed.DataBindings.Add("Checked", Me.DataSet1, "props.rassed")
            use_serial.DataBindings.Add("Checked", Me.DataSet1, "props.use_serial")
            fasl.DataBindings.Add("Checked", Me.DataSet1, "props.fasl")
            ent_cost.DataBindings.Add("EditValue", Me.DataSet1, "props.ent_cost")


        Catch ex As Exception
            ' The message and Close also run when an error is raised in a binding, so the controls
            ' bound up to that point keep their bindings.
            msgbox_f0("حدث خطأ غير معروف")
            Conn.Close()

        End Try
    End Sub

    ''' <summary>
    ''' Writes the edited settings row back to prop. SqlCommandBuilder needs the select stored by
    ''' t_Open_props, so t_Open_props must have run first.
    ''' </summary>
    Sub update_s()

        Try
            Dim dsChanges As New DataSet
            Dim complete_set As New DataSet

            Dim myAdapter As New SqlDataAdapter(GlobalVariables.SQLstr_props, Conn)

            Dim myCommand As New SqlCommandBuilder(myAdapter)
            ' Without ending the edit, a value typed into the control with focus would not yet be
            ' in the row, and HasChanges could be false.
            Me.BindingContext(Me.DataSet1, "props").EndCurrentEdit() 'to end editing the current row.
            If DataSet1.HasChanges Then
                dsChanges = DataSet1.GetChanges

                ' Modified, added and deleted rows are sent in three separate passes; GetChanges
                ' returns Nothing when no row is in that state, which the checks skip.
                complete_set = dsChanges.GetChanges(DataRowState.Modified)
                If complete_set IsNot Nothing Then myAdapter.Update(complete_set.Tables(0))
                complete_set = dsChanges.GetChanges(DataRowState.Added)
                If complete_set IsNot Nothing Then myAdapter.Update(complete_set.Tables(0))
                complete_set = dsChanges.GetChanges(DataRowState.Deleted)
                If complete_set IsNot Nothing Then myAdapter.Update(complete_set.Tables(0))
                ' Update accepts the rows of the GetChanges copies, not of DataSet1, so without
                ' this call the same rows would be sent again on the next save. A failure jumps
                ' past it, so the edits stay pending.
                DataSet1.AcceptChanges()
            End If
        Catch ex As Exception
            msgbox_f0("قم بتعديل الإعدادات والحفظ مره أخرى ")
            Conn.Close()
        End Try

    End Sub

    ''' <summary>
    ''' Selects every navigation page in turn, ending on the first, before saving, then copies the
    ''' saved settings into GlobalVariables and closes the form.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button1.Click

        Me.NavigationPane1.SelectedPage = Me.NavigationPage2
        Me.NavigationPane1.SelectedPage = Me.NavigationPage3
        Me.NavigationPane1.SelectedPage = Me.NavigationPage4
        Me.NavigationPane1.SelectedPage = Me.NavigationPage5
        Me.NavigationPane1.SelectedPage = Me.NavigationPage6
        Me.NavigationPane1.SelectedPage = Me.NavigationPage7
        Me.NavigationPane1.SelectedPage = Me.NavigationPage1
        update_s()
        ' tax_ok and tax_valu are read back from the prop table through DLookup2, so they reflect
        ' what is stored after update_s. The remaining values are taken straight from the
        ' controls.
        GlobalVariables.tax_ok0 = CBool(DLookup2("tax_ok", "prop"))

        GlobalVariables.tax_file0 = tax_file.Text
        GlobalVariables.tax_valu0 = DLookup2("tax_valu", "prop")


        GlobalVariables.copmpany_a_t = copmpany_a.Text
        GlobalVariables.copmpany_e_t = copmpany_e.Text
        GlobalVariables.eta_t = eta.Text
        GlobalVariables.ete_t = ete.Text
        GlobalVariables.taz_t = taz.Text

        GlobalVariables.v_hed_1_t = v_hed_1.CheckState
        GlobalVariables.v_hed_2_t = v_hed_2.CheckState
        GlobalVariables.v_hed_3_t = v_hed_3.CheckState
        GlobalVariables.p_rassed = rassed.CheckState

        GlobalVariables.u_use_serial = use_serial.CheckState

        GlobalVariables.u_p_cost = p_cost.EditValue

        GlobalVariables.u_fasl = fasl.CheckState
        GlobalVariables.ent_p_cost = ent_cost.EditValue

        Me.Close()
    End Sub


    ''' <summary>
    ''' The four lists are filled before the settings are bound.
    ''' </summary>
    Private Sub props_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        stors_list_fill()
        box_list_fill()
        users_list_fill()
        units_list_fill()

        t_Open_props()

        ' From here on, errors are ignored, so a missing or empty logo path leaves Pic1 empty and
        ' the miz controls are still set.
        On Error Resume Next

        Pic1.Image = Image.FromFile(Txte_image.Text)

        ' The four miz fields are editable only when miz_ok is checked in the loaded settings.
        If miz_ok.Checked = True Then
            miz_tall.Enabled = True
            miz_begn.Enabled = True
            miz_code.Enabled = True
            miz_wzn.Enabled = True
        Else
            miz_tall.Enabled = False
            miz_begn.Enabled = False
            miz_code.Enabled = False
            miz_wzn.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Column 0 (the oto key) goes to a1, and column 1 (stor_id) goes to stor_id0, which dell_units
    ''' uses. Column 2 holds the store name that the edit and delete checks look up.
    ''' </summary>
    Private Sub stors_list_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles stors_list.SelectedIndexChanged
        If Me.stors_list.SelectedItems.Count > 0 Then
            a1.Text = Me.stors_list.SelectedItems(0).Text
            stor_id0.Text = Me.stors_list.SelectedItems(0).SubItems(1).Text

        End If


    End Sub

    ''' <summary>
    ''' a2 receives the id_nom key used by the box edit and delete handlers. Column 1 holds the
    ''' account name.
    ''' </summary>
    Private Sub box_list_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles box_list.SelectedIndexChanged
        If Me.box_list.SelectedItems.Count > 0 Then
            a2.Text = Me.box_list.SelectedItems(0).Text

        End If
    End Sub

    Private Sub user_list_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles users_list.SelectedIndexChanged
        If Me.users_list.SelectedItems.Count > 0 Then
            a3.Text = Me.users_list.SelectedItems(0).Text

        End If
    End Sub


    ''' <summary>
    ''' Users at the restricted level are refused unless u_a04 is set; other levels pass. The editor
    ''' is shown in "new" mode and then given the next store id.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button2.Click
        If u_level = "مستخدم" And u_a04 = False Then
            msgbox_f0("عفوا يا سيد : " & My.Settings.user_in & "  ليس لديك صلاحية")
            Exit Sub
        End If


        ad_stor.Show()
        ad_stor.hala.Text = "new"
        ad_stor.hala2.Text = "جديد"
        maxid_stor()
    End Sub

    ''' <summary>
    ''' Proposes the next store id as the numeric maximum of stor_id plus one, so a maximum of 7
    ''' shows 8. CONVERT makes "10" rank above "9", which text comparison would not do.
    ''' </summary>
    Sub maxid_stor()
        Try
            Dim SQLstr = "SELECT max(CONVERT(INT, stor_id)) as id FROM stors"
            Dim cmd As New SqlCommand(SQLstr, Conn)
            Conn.Open()
            Dim reader As SqlDataReader = cmd.ExecuteReader()
            reader.Read()
            ad_stor.stor_id.Text = NZ(reader("id")) + 1
            reader.Close()
            Conn.Close()
        Catch ex As Exception
            Conn.Close()
            ' On any failure the id field is cleared and the error text is shown.
            ad_stor.stor_id.Text = ""
            msgbox_f0(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the store editor in edit mode for the row whose oto is in a1, and copies that row's
    ''' fields into the editor.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button3.Click
        If u_level = "مستخدم" And u_a04 = False Then
            msgbox_f0("عفوا يا سيد : " & My.Settings.user_in & "  ليس لديك صلاحية")
            Exit Sub
        End If
        If String.IsNullOrEmpty(a1.Text) Then
            msgbox_f0("يرجى اختيار حساب للتعديل عليه ")
            Exit Sub
        End If
        ad_stor.Show()
        ad_stor.hala.Text = "edit"
        ad_stor.hala2.Text = "تعديل"
        ad_stor.oto.Text = a1.Text
        Try
            ' If the store name appears in sand_gor01, the editor's name field is locked. Any
            ' error in this lookup is ignored and leaves the field editable.
            If Not String.IsNullOrEmpty(DLookup("stor_name", "sand_gor01", "stor_name='" & Replace(Me.stors_list.SelectedItems(0).SubItems(2).Text, "'", "''") & "'")) Then
                ad_stor.stor_name.Enabled = False

            End If


        Catch
        End Try

        Try
            ' Open throws on a connection that is already open, so a leftover open state is closed
            ' first.
            If Conn.State = ConnectionState.Open Then
                Conn.Close()
            End If
            Dim SQLstr As String = ""
            SQLstr = "SELECT * from stors where oto=@oto"
            Dim cmd = New SqlClient.SqlCommand(SQLstr, Conn)
            cmd.Parameters.AddWithValue("@oto", a1.Text)
            Conn.Open()
            Dim reader As SqlDataReader = cmd.ExecuteReader()
            ' If no row matches, Read returns False and the next line throws; the catch closes
            ' Conn and leaves the editor shown with only the mode and oto fields set.
            reader.Read()
            ad_stor.stor_name.Text = reader("stor_name")
            ad_stor.stor_id.Text = reader("stor_id")
            ad_stor.AccID.Text = reader("AccID")
            ad_stor.default_box.Text = reader("default_box")
            ad_stor.default_sale.Text = reader("default_sale")
            reader.Close()
            Conn.Close()

        Catch ex As Exception

            Conn.Close()
        End Try

    End Sub

    ''' <summary>
    ''' Deletes the selected store after four checks: permission, a selection, not the last store,
    ''' and no movements in chek_dell.
    ''' </summary>
    Private Sub Button7_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button7.Click
        If u_level = "مستخدم" And u_a04 = False Then
            msgbox_f0("عفوا يا سيد : " & My.Settings.user_in & "  ليس لديك صلاحية")
            Exit Sub
        End If
        If String.IsNullOrEmpty(a1.Text) OrElse Me.stors_list.SelectedItems.Count = 0 Then
            msgbox_f0("يرجى اختيار مخزن أو فرع للحذف ")
            Exit Sub
        End If
        If Me.stors_list.Items.Count = 1 Then
            msgbox_f0("لايمكن حذف كل المخازن : قم بإنشاء مخزن آخر ثم قم بحذف هذا المخزن ")
            Exit Sub
        End If
        If Me.stors_list.SelectedItems.Count > 0 Then
            ' Deletion goes on only when the lookup returns DBNull; any other result is treated as
            ' the store having movements.
            If IsDBNull(DLookup("stor_name", "chek_dell", "stor_name='" & Replace(Me.stors_list.SelectedItems(0).SubItems(2).Text, "'", "''") & "'")) = False Then
                msgbox_f0("لا يمكن حذف هذا المخزن لوجود حركات تمت عليه")
                Exit Sub

            End If

        End If

        msgbox_30("هل أنت متأكد من هذا الإجراء .. سيتم حذف هذا المخزن والأرصده الإفتتاحية الخاصة به ")

        ' msgbox_30 asks for confirmation, and the answer is read afterwards from
        ' msgbox_3.DialogResult.
        If msgbox_3.DialogResult = DialogResult.Yes Then

            Dim Sqlstr As String
            Try

                Dim myAdapter As New SqlDataAdapter(Sqlstr, Conn)
                Dim cmd = New SqlCommand
                cmd.Connection = Conn
                cmd.CommandType = CommandType.Text
                cmd.CommandText = "DELETE FROM stors WHERE oto=@oto"
                cmd.Parameters.AddWithValue("@oto", a1.Text)
                Conn.Open()
                cmd.ExecuteNonQuery()
                Conn.Close()
                ' dell_units uses stor_id0, which is set from the selected item, not from a1. It
                ' passes its errors on, so a failure there is reported by the catch below.
                dell_units()
                msgbox_f0("تم حذف المخزن أو الفرع الذي اخترته")

                stors_list_fill()
            Catch ex As Exception
                msgbox_f0("حدث خطأ غير معروف أثناء تخزين البيانات يرجى التدقيق والمحاوله مره أخرى ")
                Conn.Close()
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Deletes the opening-balance rows in kinds_frist_r for the store in stor_id0. It closes Conn
    ''' and rethrows, so the caller's catch shows the error.
    ''' </summary>
    Sub dell_units()
        Try

            Dim cmd = New SqlCommand

            cmd.Connection = Conn
            cmd.CommandType = CommandType.Text
            cmd.CommandText = "DELETE FROM kinds_frist_r WHERE stor_id=@stor_id"
            cmd.Parameters.AddWithValue("@stor_id", stor_id0.Text)
            Conn.Open()
            cmd.ExecuteNonQuery()
            Conn.Close()

        Catch ex As Exception
            Conn.Close()
            Throw

        End Try
    End Sub


    ''' <summary>
    ''' Same gate as the store buttons, but it checks u_a03. It opens the box editor in "new" mode
    ''' and proposes a code.
    ''' </summary>
    Private Sub Button8_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button8.Click
        If u_level = "مستخدم" And u_a03 = False Then
            msgbox_f0("عفوا يا سيد : " & My.Settings.user_in & "  ليس لديك صلاحية")
            Exit Sub
        End If

        ad_box.Show()
        ad_box.hala.Text = "new"
        ad_box.hala2.Text = "جديد"
        maxid_boxes()
    End Sub
    ''' <summary>
    ''' Proposes max(ac_code) + 1 over box-type accounts only, so codes of other account kinds do
    ''' not affect it. Errors are swallowed and leave the code field unchanged.
    ''' </summary>
    Sub maxid_boxes()
        Dim SQLstr As String = ""
        Try

            SQLstr = "SELECT max(ac_code) as id FROM acounts  where ac_kind='صندوق'"
            Dim cmd = New SqlCommand(SQLstr, Conn)
            Conn.Open()
            Dim reader As SqlDataReader = cmd.ExecuteReader()
            reader.Read()
            ad_box.ac_code.Text = NZ(reader("id")) + 1
            reader.Close()
            Conn.Close()
        Catch ex As Exception
            Conn.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Loads the account row whose id_nom is in a2 into the box editor. A missing row makes the
    ''' reader access throw, and the catch only closes Conn.
    ''' </summary>
    Private Sub Button9_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button9.Click
        If u_level = "مستخدم" And u_a03 = False Then
            msgbox_f0("عفوا يا سيد : " & My.Settings.user_in & "  ليس لديك صلاحية")
            Exit Sub
        End If

        If String.IsNullOrEmpty(a2.Text) Then
            msgbox_f0("يرجى اختيار صندوق للتعديل عليه ")
            Exit Sub
        End If
        ad_box.Show()
        ad_box.hala.Text = "edit"
        ad_box.hala2.Text = "تعديل"
        ad_box.oto.Text = a2.Text

        Try
            If Conn.State = ConnectionState.Open Then
                Conn.Close()
            End If
            Dim SQLstr As String = ""
            SQLstr = "SELECT * from acounts where id_nom=@id_nom"
            Dim cmd = New SqlClient.SqlCommand(SQLstr, Conn)
            cmd.Parameters.AddWithValue("@id_nom", a2.Text)
            Conn.Open()
            Dim reader As SqlDataReader = cmd.ExecuteReader()
            reader.Read()
            ad_box.box_name.Text = reader("ac_name")
            ad_box.ac_code.Text = reader("ac_code")
            reader.Close()
            Conn.Close()

        Catch ex As Exception

            Conn.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Deletes the selected box account after the permission, selection and last-box checks. A
    ''' non-DBNull match in un_dell by account name blocks it.
    ''' </summary>
    Private Sub Button10_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button10.Click
        If u_level = "مستخدم" And u_a03 = False Then
            msgbox_f0("عفوا يا سيد : " & My.Settings.user_in & "  ليس لديك صلاحية")
            Exit Sub
        End If

        If String.IsNullOrEmpty(a2.Text) OrElse Me.box_list.SelectedItems.Count = 0 Then
            msgbox_f0("يرجى اختيار صندوق للحذف ")
            Exit Sub
        End If
        If Me.box_list.Items.Count = 1 Then
            msgbox_f0("لايمكن حذف كل الصناديق : قم بإنشاء صندوق آخر ثم قم بحذف هذا الصندوق ")
            Exit Sub
        End If
        If Me.box_list.SelectedItems.Count > 0 Then
            If IsDBNull(DLookup("ac_name", "un_dell", "ac_name='" & Replace(Me.box_list.SelectedItems(0).SubItems(1).Text, "'", "''") & "'")) = False Then
                msgbox_f0("لا يمكن حذف هذا الصندوق لوجود حركات تمت عليه")
                Exit Sub

            End If

        End If

        msgbox_30("هل أنت متأكد من هذا الإجراء")

        If msgbox_3.DialogResult = DialogResult.Yes Then

            Dim Sqlstr As String = ""
            Try


                Dim myAdapter As New SqlDataAdapter(Sqlstr, Conn)
                Dim cmd = New SqlCommand
                cmd.Connection = Conn
                cmd.CommandType = CommandType.Text
                cmd.CommandText = "DELETE FROM acounts WHERE id_nom=@id_nom"
                cmd.Parameters.AddWithValue("@id_nom", a2.Text)
                Conn.Open()
                cmd.ExecuteNonQuery()
                Conn.Close()

                msgbox_f0("تم حذف الصندوق الذي اخترته")
                box_list_fill()
            Catch ex As Exception
                msgbox_f0("حدث خطأ غير معروف أثناء تخزين البيانات يرجى التدقيق والمحاوله مره أخرى ")
                Conn.Close()
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Refuses when exactly one user is listed; dell_u then requires a selection in a3 and a
    ''' confirmation.
    ''' </summary>
    Private Sub Button13_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button13.Click
        If u_level = "مستخدم" And u_a09 = False Then
            msgbox_f0("عفوا يا سيد : " & My.Settings.user_in & "  ليس لديك صلاحية")
            Exit Sub
        End If

        If Me.users_list.Items.Count = 1 Then
            msgbox_f0("لايمكن حذف كل المستخدمين : قم بإضافة مستخدم آخر ثم قم بحذف هذا المستخدم ")
            Exit Sub
        End If
        dell_u()
    End Sub

    ''' <summary>
    ''' Deletes the users row whose oto is in a3 and refills users_list on success.
    ''' </summary>
    Sub dell_u()
        If String.IsNullOrEmpty(a3.Text) Then
            msgbox_f0("يرجى اختيار مستخدم للحذف ")
            Exit Sub
        End If
        msgbox_30("هل أنت متأكد من هذا الإجراء")

        If msgbox_3.DialogResult = DialogResult.Yes Then
            Dim Sqlstr As String
            Try

                Dim myAdapter As New SqlDataAdapter(Sqlstr, Conn)
                Dim cmd = New SqlCommand
                cmd.Connection = Conn
                cmd.CommandType = CommandType.Text
                cmd.CommandText = "DELETE FROM users WHERE oto=@oto"
                cmd.Parameters.AddWithValue("@oto", a3.Text)
                Conn.Open()
                cmd.ExecuteNonQuery()
                Conn.Close()

                msgbox_f0("تم حذف المستخدم الذي اخترته")

                users_list_fill()
            Catch ex As Exception
                msgbox_f0("حدث خطأ غير معروف أثناء تخزين البيانات يرجى التدقيق والمحاوله مره أخرى ")
                Conn.Close()
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Opens the unit editor in "new" mode. Unlike stores and boxes, no id is proposed here.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button4.Click
        If u_level = "مستخدم" And u_a05 = False Then
            msgbox_f0("عفوا يا سيد : " & My.Settings.user_in & "  ليس لديك صلاحية")
            Exit Sub
        End If

        ad_units.Show()
        ad_units.hala.Text = "new"
        ad_units.hala2.Text = "جديد"

    End Sub

    ''' <summary>
    ''' a4 receives the oto key from column 0 of the selected unit.
    ''' </summary>
    Private Sub units_list_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles units_list.SelectedIndexChanged
        If Me.units_list.SelectedItems.Count > 0 Then
            a4.Text = Me.units_list.SelectedItems(0).Text

        End If
    End Sub

    ''' <summary>
    ''' Loads unit_name for the unit whose oto is in a4 into the editor. Errors, including a missing
    ''' row, only close Conn.
    ''' </summary>
    Private Sub Button5_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button5.Click
        If u_level = "مستخدم" And u_a05 = False Then
            msgbox_f0("عفوا يا سيد : " & My.Settings.user_in & "  ليس لديك صلاحية")
            Exit Sub
        End If

        If String.IsNullOrEmpty(a4.Text) Then
            msgbox_f0("يرجى اختيار وحدة للتعديل عليها ")
            Exit Sub
        End If
        ad_units.Show()
        ad_units.hala.Text = "edit"
        ad_units.hala2.Text = "تعديل"

        ad_units.oto.Text = a4.Text

        Try
            If Conn.State = ConnectionState.Open Then
                Conn.Close()
            End If
            Dim SQLstr As String = ""
            SQLstr = "SELECT * from units where oto=@oto"
            Dim cmd = New SqlClient.SqlCommand(SQLstr, Conn)
            cmd.Parameters.AddWithValue("@oto", a4.Text)
            Conn.Open()
            Dim reader As SqlDataReader = cmd.ExecuteReader()
            reader.Read()
            ad_units.unit_name.Text = reader("unit_name")
            reader.Close()
            Conn.Close()

        Catch ex As Exception

            Conn.Close()
        End Try

    End Sub

End Class
