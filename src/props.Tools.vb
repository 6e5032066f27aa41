' Handles the actions of a settings form: deleting a unit row, choosing or clearing the image
' shown in Pic1, seeding opening-balance rows for the last store in stors_list, opening the user
' editor, picking folders for image and backup paths, and toggling a group of related inputs.
' Every database step uses the shared Conn object. It opens Conn just before a command and closes
' it afterwards, and the catch blocks close it too, so Conn is left closed for the next call.
' Several handlers first compare u_level with a fixed value and check a per-action flag, and they
' stop with a message before doing any work.
Imports System.Data
Imports System.Data.SqlClient
Imports System.Drawing.Printing
Imports System.Data.Sql

Partial Public Class props
    Inherits System.Windows.Forms.Form

    Friend WithEvents Button2 As System.Windows.Forms.Button
    ''' <summary>
    ''' add_s_to_k reads sub-items 1 and 2 of this list's last row as the store id and the store
    ''' name.
    ''' </summary>
    Friend WithEvents stors_list As System.Windows.Forms.ListView
    Friend WithEvents stor_name As System.Windows.Forms.ColumnHeader
    Friend WithEvents oto As System.Windows.Forms.TextBox
    Friend WithEvents a4 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Button6_Click compares sub-item 1 of the selected row with the base unit value before it
    ''' allows a delete.
    ''' </summary>
    Friend WithEvents units_list As System.Windows.Forms.ListView
    Friend WithEvents ofd As System.Windows.Forms.OpenFileDialog
    Friend WithEvents stor_id As System.Windows.Forms.ColumnHeader
    ''' <summary>
    ''' Button16_Click fills this box and Button18_Click fills bak; each copies a folder only when
    ''' the user confirms it.
    ''' </summary>
    Friend WithEvents img_path As System.Windows.Forms.TextBox
    Friend WithEvents bak As System.Windows.Forms.TextBox
    Friend WithEvents Pic1 As System.Windows.Forms.PictureBox

    ''' <summary>
    ''' Deletes the units row whose oto equals a4.Text. The delete runs only after the permission,
    ''' base-unit and empty checks pass and the user confirms, and afterwards it reloads the list
    ''' through units_list_fill.
    ''' </summary>
    Private Sub Button6_Click(sender As System.Object, e As System.EventArgs) Handles Button6.Click
        Dim cmdSQL As String
        ' And evaluates both sides. The handler stops only when the level equals this value and
        ' u_a05 is False, so any other level passes whatever the flag is.
        If (u_level = "مستخدم" And u_a05 = False) Then
            Mod2.msgbox_f0("عفوا يا سيد : " & My.Settings.user_in & "  ليس لديك صلاحية")
            Exit Sub
        End If
        ' AndAlso guards the index: with nothing selected, SubItems is never read. A selected base
        ' unit blocks the delete even when a4 has text.
        If (units_list.SelectedItems.Count > 0 AndAlso units_list.SelectedItems(0).SubItems(1).Text = "حبة") Then
            Mod2.msgbox_f0("لا يمكن حذف الوحدة الأساسية")
        ElseIf System.String.IsNullOrEmpty(a4.Text) Then
            Mod2.msgbox_f0("يرجى اختيار وحدة للحذف ")
        Else
            Mod2.msgbox_30("هل أنت متأكد من هذا الإجراء")
            ' Only a Yes from the confirmation proceeds; any other result leaves the table
            ' unchanged.
            If msgbox_3.DialogResult = Windows.Forms.DialogResult.Yes Then
                Try
                    Dim daadd As New SqlDataAdapter(cmdSQL, Conn)
                    Dim cmdd As New SqlCommand

                    cmdd.Connection = Conn
                    cmdd.CommandType = CommandType.Text
                    cmdd.CommandText = "DELETE FROM units WHERE oto=@oto"
                    ' The key is bound as a parameter, so a quote in a4.Text cannot change the SQL
                    ' text.
                    cmdd.Parameters.AddWithValue("@oto", a4.Text)

                    Conn.Open()
                    cmdd.ExecuteNonQuery()
                    Conn.Close()
                    Mod2.msgbox_f0("تم حذف الوحدة التي اخترتها")
                    units_list_fill()
                Catch ex As Exception
                    msgbox_f0("حدث خطأ غير معروف أثناء تخزين البيانات يرجى التدقيق والمحاوله مره أخرى ")
                    ' Closing Conn here as well keeps it closed for later handlers that call Open
                    ' again.
                    Conn.Close()
                End Try
            End If
        End If

    End Sub

    Private Sub Button14_Click(sender As System.Object, e As System.EventArgs) Handles Button14.Click
        ' If a line fails, it is skipped and execution continues with the next line, so no error
        ' ever reaches the user.
        On Error Resume Next

        ofd.Filter = "Image Files (*.jpg) | *.jpg|BMP Files (*.bmp)|*.bmp|AllFiles (*.*)|*.*"
        ofd.FilterIndex = 1
        ofd.Title = "اختر الصورة المناسبة"
        ofd.CheckFileExists = True
        ofd.CheckPathExists = True
        ofd.ValidateNames = True
        ofd.DereferenceLinks = True
        ofd.InitialDirectory = "C:\"
        ofd.RestoreDirectory = True
        ofd.ShowDialog()
        Txte_image.Text = ofd.FileName
        ' The previous image is held so it can be disposed after the new one is assigned, which
        ' releases its resources. Image.FromFile keeps its source file locked while the image is
        ' alive.
        Dim oldImg As System.Drawing.Image = Pic1.Image
        Pic1.Image = System.Drawing.Image.FromFile(Txte_image.Text)
        If oldImg IsNot Nothing Then oldImg.Dispose()
    End Sub

    Private Sub Button15_Click(sender As System.Object, e As System.EventArgs) Handles Button15.Click
        ' Clears the path, then detaches the picture before disposing it, so Pic1 never holds a
        ' disposed image.
        Txte_image.Text = ""
        Dim oldImg As System.Drawing.Image = Pic1.Image
        Pic1.Image = Nothing
        If oldImg IsNot Nothing Then oldImg.Dispose()
    End Sub

    ''' <summary>
    ''' Selects the last row of stors_list. For each kinds_units row, it inserts one kinds_frist_r
    ''' row tagged with that store's id and name, today's date, the year and c_Branch_Id. Example:
    ''' four kinds_units rows and a last store with id 7 give four inserted rows, each with stor_id
    ''' 7.
    ''' </summary>
    Public Sub add_s_to_k()
        Try
            Dim i As Integer
            i = stors_list.Items.Count() - 1
            stors_list.Focus()
            ' Selecting the last item makes SelectedItems(0) below refer to the newest store.
            stors_list.Items(i).Selected = True
            stors_list.Items(i).Focused = True
            If stors_list.SelectedIndices.Count = 0 Then
                Exit Sub
            End If
            Dim sststor_id As String = stors_list.SelectedItems(0).SubItems(1).Text
            Dim sststor_name As String = stors_list.SelectedItems(0).SubItems(2).Text
            Conn.Open()
            Dim cmd As SqlCommand
            Dim adapterk As SqlDataAdapter
            Dim ds As DataSet
            Dim strsql As String = String.Empty
            strsql = "SELECT * from kinds_units "
            cmd = New SqlCommand(strsql, Conn)
            adapterk = New SqlDataAdapter(cmd)
            ds = New DataSet()
            ' The whole table is loaded into memory and Conn is closed before the loop, because
            ' each insert reopens the same connection.
            adapterk.Fill(ds, "Table")
            Conn.Close()
            For i = 0 To ds.Tables(0).Rows.Count() - 1
                ' Columns are read by position: 1, 2 and 3 supply the code, the unit number and
                ' the unit name.
                Dim k_code As String = ds.Tables(0).Rows(i).ItemArray(1).ToString
                Dim k_unit_nom As String = ds.Tables(0).Rows(i).ItemArray(2).ToString
                Dim k_unit_name As String = ds.Tables(0).Rows(i).ItemArray(3).ToString
                Dim cmdader As String = "INSERT INTO kinds_frist_r (k_code,k_unit_nom,k_unit_name,stor_id,stor_name,raseed_f,raseed_date,yr,branch_id)values (@k_code,@k_unit_nom,@k_unit_name,@stor_id,@stor_name,@raseed_f,@raseed_date,@yr,@branch_id)"
                Dim cmdd As SqlCommand = New SqlCommand(cmdader, Conn)
                Conn.Open()
                cmdd.Parameters.Add("@k_code", SqlDbType.NVarChar).Value = k_code
                cmdd.Parameters.Add("@k_unit_nom", SqlDbType.NVarChar).Value = k_unit_nom
                cmdd.Parameters.Add("@k_unit_name", SqlDbType.NVarChar).Value = k_unit_name
                ' The store id text goes into an Int parameter, so a non-numeric value fails when
                ' the command executes.
                cmdd.Parameters.Add("@stor_id", SqlDbType.Int).Value = sststor_id
                cmdd.Parameters.Add("@stor_name", SqlDbType.NVarChar).Value = sststor_name
                cmdd.Parameters.Add("@raseed_f", SqlDbType.NVarChar).Value = "kinds"
                cmdd.Parameters.Add("@raseed_date", SqlDbType.Date).Value = Date.Now().Date
                cmdd.Parameters.Add("@yr", SqlDbType.Int).Value = Year(Date.Now().Date)
                cmdd.Parameters.Add("@branch_id", SqlDbType.NVarChar).Value = c_Branch_Id
                cmdd.ExecuteNonQuery()
                Conn.Close()
            Next i
        Catch ex As SqlException
            MsgBox(ex.ToString)
            Conn.Close()
        End Try

    End Sub

    ''' <summary>
    ''' Puts the current year into the dialog as the only year entry and shows it modally. Only an
    ''' OK result refreshes users_list.
    ''' </summary>
    Private Sub Button11_Click(sender As System.Object, e As System.EventArgs) Handles Button11.Click
        If (u_level = "مستخدم" And u_a09 = False) Then
            Mod2.msgbox_f0("عفوا يا سيد : " & My.Settings.user_in & "  ليس لديك صلاحية")
            Exit Sub
        End If
        userscontrol.yr_List.Items.Clear()
        userscontrol.yr_List.Items.Add(Year(Date.Today))
        userscontrol.yyr.Text = Year(Date.Today)
        If userscontrol.ShowDialog() = Windows.Forms.DialogResult.OK Then
            users_list_fill()
            userscontrol.Button17.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' After the same permission check with u_a09, this opens userscontrol non-modally in edit
    ''' mode. It sets the key, the username from users_list's selected row, and SQLstr_users before
    ''' it calls t_Open_users.
    ''' </summary>
    Private Sub Button12_Click(sender As System.Object, e As System.EventArgs) Handles Button12.Click
        If (u_level = "مستخدم" And u_a09 = False) Then
            Mod2.msgbox_f0("عفوا يا سيد : " & My.Settings.user_in & "  ليس لديك صلاحية")
            Exit Sub
        End If
        If System.String.IsNullOrEmpty(a3.Text) Then
            Mod2.msgbox_f0("يرجى اختيار مستخدم للتعديل عليه ")
        Else
            userscontrol.hala.Text = "edit"
            userscontrol.hala2.Text = "تعديل "
            userscontrol.oto.Text = (a3.Text)
            userscontrol.U_username.Text = users_list.SelectedItems(0).SubItems(1).Text
            ' Single quotes are doubled so that a quote in a3.Text stays inside the string
            ' literal.
            SQLstr_users = "SELECT * FROM users WHERE oto='" & a3.Text.Replace("'", "''") & "'"
            userscontrol.t_Open_users()
            userscontrol.Button17.Enabled = True
            userscontrol.yyr.Text = Year(Date.Today)
            userscontrol.Button2.Enabled = True
            userscontrol.Show()
        End If
    End Sub

    Private Sub Button16_Click(sender As System.Object, e As System.EventArgs) Handles Button16.Click
        ' Browsing starts at the application's startup folder, and the path changes only when the
        ' user presses OK.
        Dim fDlg As New FolderBrowserDialog

        fDlg.RootFolder = System.Environment.SpecialFolder.Desktop
        fDlg.SelectedPath = System.Windows.Forms.Application.StartupPath
        fDlg.Description = "اختر مسار حفظ صور الأصناف"


        If fDlg.ShowDialog = Windows.Forms.DialogResult.OK Then
            img_path.Text = fDlg.SelectedPath
        End If
    End Sub

    Private Sub Button18_Click(sender As System.Object, e As System.EventArgs) Handles Button18.Click
        Dim fDlg As New FolderBrowserDialog

        fDlg.RootFolder = System.Environment.SpecialFolder.Desktop
        fDlg.SelectedPath = System.Windows.Forms.Application.StartupPath
        fDlg.Description = "اختر مسار حفظ النسخة الإحتياطية"


        If fDlg.ShowDialog = Windows.Forms.DialogResult.OK Then
            bak.Text = fDlg.SelectedPath
        End If
    End Sub

    Private Sub miz_ok_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles miz_ok.CheckedChanged
        ' The four miz_ inputs are enabled exactly when miz_ok is checked.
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

    Private Sub Button17_Click_1(sender As System.Object, e As System.EventArgs) Handles Button17.Click
        Me.Close()
    End Sub

    Private Sub Button35_Click(sender As System.Object, e As System.EventArgs) Handles Button35.Click
        ' Uses the same level check as the other handlers, this time with u_a06, before showing
        ' barcode_disin non-modally.
        If (u_level = "مستخدم" And u_a06 = False) Then
            Mod2.msgbox_f0("عفوا يا سيد : " & My.Settings.user_in & "  ليس لديك صلاحية")
            Exit Sub
        End If

        barcode_disin.Show()
    End Sub

End Class
