Imports System.Data.sqlclient
Imports DevExpress.XtraReports.UI
Imports System.Math
Partial Public Class userscontrol
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills the defult_store_Name combo through ComboBoxData_non, using the users_branches table
    ''' and the Branches column. The filter uses whatever U_username.Text holds at call time, so the
    ''' list follows the currently shown user only when this runs after t_Open_users has bound that
    ''' box.
    ''' </summary>
    Sub fil_comp()
        ' Each apostrophe in the user name is doubled so it stays inside the SQL string literal.
        ' For example, ab'c becomes U_username='ab''c'.
        ComboBoxData_non(defult_store_Name, "users_branches", "Branches", "U_username='" & Replace(U_username.Text, "'", "''") & "'", "Branches")
    End Sub
    Private Sub Button1_Click(sender As Object, e As EventArgs)
        Me.Close()
    End Sub
    ''' <summary>
    ''' Loads the user records with the SQLstr_users query over the shared Conn into DataSet1's
    ''' "users" table. It then binds every field control to a column of that table and finally calls
    ''' user_yr_list. Run it once per form instance. Adding a second binding to a property that is
    ''' already bound throws, and that error would land in the Catch below.
    ''' </summary>
    Sub t_Open_users()
        Try
            ' If Conn is closed, Fill opens it and closes it again afterwards. If Conn is already
            ' open, Fill leaves it open.
            Dim DataAdapter1 = New SqlDataAdapter(SQLstr_users, Conn)
            ' Clearing removes the rows of every table in DataSet1 first, so a refill replaces the
            ' earlier rows instead of appending to them.
            DataSet1.Clear()
            ' On the first call, Fill creates the "users" table with columns named after the
            ' query's result columns. Every "users.<column>" path below must match one of those
            ' names, or its Add throws.
            DataAdapter1.Fill(DataSet1, "users")
            ' All bindings use the same data source (DataSet1) and the same "users" path. They
            ' therefore share one CurrencyManager, and all controls show the same current row.
            ' Changing Position on BindingContext(DataSet1, "users") moves every control together.
            oto.DataBindings.Add("Text", DataSet1, "users.oto")
            U_username.DataBindings.Add("Text", DataSet1, "users.U_username")
            U_pasward.DataBindings.Add("Text", DataSet1, "users.U_pasward")
            ' Checked bindings turn the column value into the check box state. Each permission
            ' check box from a01 onward follows this pattern, one column per box.
            stop1.DataBindings.Add("Checked", DataSet1, "users.stop")
            ' Only the combo's displayed Text is bound to the stored branch name. Its list of
            ' choices comes separately from fil_comp.
            defult_store_Name.DataBindings.Add("Text", DataSet1, "users.defult_Branch_Name")
            ' Like the branch, the default box is stored as a name in the user row and is bound
            ' through the Text property.
            default_box.DataBindings.Add("Text", DataSet1, "users.defult_box_name")
            u_email.DataBindings.Add("Text", DataSet1, "users.u_email")
            u_mobile.DataBindings.Add("Text", DataSet1, "users.u_mobile")
            ' u_level is bound as Text, so the control shows the stored value as a string rather
            ' than as a check box state.
            u_level.DataBindings.Add("Text", DataSet1, "users.u_level")
            a01.DataBindings.Add("Checked", DataSet1, "users.a01")
            a02.DataBindings.Add("Checked", DataSet1, "users.a02")
            a03.DataBindings.Add("Checked", DataSet1, "users.a03")
            a04.DataBindings.Add("Checked", DataSet1, "users.a04")
            a05.DataBindings.Add("Checked", DataSet1, "users.a05")
            a06.DataBindings.Add("Checked", DataSet1, "users.a06")
            a07.DataBindings.Add("Checked", DataSet1, "users.a07")
            a08.DataBindings.Add("Checked", DataSet1, "users.a08")
            a09.DataBindings.Add("Checked", DataSet1, "users.a09")
            b01.DataBindings.Add("Checked", DataSet1, "users.b01")
            b02.DataBindings.Add("Checked", DataSet1, "users.b02")
            b03.DataBindings.Add("Checked", DataSet1, "users.b03")
            b04.DataBindings.Add("Checked", DataSet1, "users.b04")
            b05.DataBindings.Add("Checked", DataSet1, "users.b05")
            b06.DataBindings.Add("Checked", DataSet1, "users.b06")
            b07.DataBindings.Add("Checked", DataSet1, "users.b07")
            b08.DataBindings.Add("Checked", DataSet1, "users.b08")
            b09.DataBindings.Add("Checked", DataSet1, "users.b09")
            c01.DataBindings.Add("Checked", DataSet1, "users.c01")
            c02.DataBindings.Add("Checked", DataSet1, "users.c02")
            c03.DataBindings.Add("Checked", DataSet1, "users.c03")
            c04.DataBindings.Add("Checked", DataSet1, "users.c04")
            c05.DataBindings.Add("Checked", DataSet1, "users.c05")
            s01.DataBindings.Add("Checked", DataSet1, "users.s01")
            s02.DataBindings.Add("Checked", DataSet1, "users.s02")
            s03.DataBindings.Add("Checked", DataSet1, "users.s03")
            s04.DataBindings.Add("Checked", DataSet1, "users.s04")
            s05.DataBindings.Add("Checked", DataSet1, "users.s05")
            s06.DataBindings.Add("Checked", DataSet1, "users.s06")
            s07.DataBindings.Add("Checked", DataSet1, "users.s07")
            s08.DataBindings.Add("Checked", DataSet1, "users.s08")
            s09.DataBindings.Add("Checked", DataSet1, "users.s09")
            s10.DataBindings.Add("Checked", DataSet1, "users.s10")
            s11.DataBindings.Add("Checked", DataSet1, "users.s11")
            s12.DataBindings.Add("Checked", DataSet1, "users.s12")
            s13.DataBindings.Add("Checked", DataSet1, "users.s13")
            s14.DataBindings.Add("Checked", DataSet1, "users.s14")
            s15.DataBindings.Add("Checked", DataSet1, "users.s15")
            s16.DataBindings.Add("Checked", DataSet1, "users.s16")
            s17.DataBindings.Add("Checked", DataSet1, "users.s17")
            s18.DataBindings.Add("Checked", DataSet1, "users.s18")
            s19.DataBindings.Add("Checked", DataSet1, "users.s19")
            s20.DataBindings.Add("Checked", DataSet1, "users.s20")
            s21.DataBindings.Add("Checked", DataSet1, "users.s21")
            s22.DataBindings.Add("Checked", DataSet1, "users.s22")
            s23.DataBindings.Add("Checked", DataSet1, "users.s23")
            s24.DataBindings.Add("Checked", DataSet1, "users.s24")
            s25.DataBindings.Add("Checked", DataSet1, "users.s25")
            s26.DataBindings.Add("Checked", DataSet1, "users.s26")
            s27.DataBindings.Add("Checked", DataSet1, "users.s27")
            s28.DataBindings.Add("Checked", DataSet1, "users.s28")
            s29.DataBindings.Add("Checked", DataSet1, "users.s29")
            s30.DataBindings.Add("Checked", DataSet1, "users.s30")
            s31.DataBindings.Add("Checked", DataSet1, "users.s31")
            s32.DataBindings.Add("Checked", DataSet1, "users.s32")

            ' The d, f, g, h, i, k and j groups use irregular numbering (for example d11 to d13,
            ' then d21). Each control name must match its column name exactly.
            d01.DataBindings.Add("Checked", DataSet1, "users.d01")
            d11.DataBindings.Add("Checked", DataSet1, "users.d11")
            d12.DataBindings.Add("Checked", DataSet1, "users.d12")
            d13.DataBindings.Add("Checked", DataSet1, "users.d13")
            d21.DataBindings.Add("Checked", DataSet1, "users.d21")
            d22.DataBindings.Add("Checked", DataSet1, "users.d22")
            d23.DataBindings.Add("Checked", DataSet1, "users.d23")
            d31.DataBindings.Add("Checked", DataSet1, "users.d31")
            d32.DataBindings.Add("Checked", DataSet1, "users.d32")
            d33.DataBindings.Add("Checked", DataSet1, "users.d33")
            d41.DataBindings.Add("Checked", DataSet1, "users.d41")
            d51.DataBindings.Add("Checked", DataSet1, "users.d51")

            f01.DataBindings.Add("Checked", DataSet1, "users.f01")
            f11.DataBindings.Add("Checked", DataSet1, "users.f11")
            f21.DataBindings.Add("Checked", DataSet1, "users.f21")
            f31.DataBindings.Add("Checked", DataSet1, "users.f31")

            g01.DataBindings.Add("Checked", DataSet1, "users.g01")
            g02.DataBindings.Add("Checked", DataSet1, "users.g02")
            g03.DataBindings.Add("Checked", DataSet1, "users.g03")
            g04.DataBindings.Add("Checked", DataSet1, "users.g04")

            h01.DataBindings.Add("Checked", DataSet1, "users.h01")

            i01.DataBindings.Add("Checked", DataSet1, "users.i01")

            k01.DataBindings.Add("Checked", DataSet1, "users.k01")
            j01.DataBindings.Add("Checked", DataSet1, "users.j01")
            j02.DataBindings.Add("Checked", DataSet1, "users.j02")
            j03.DataBindings.Add("Checked", DataSet1, "users.j03")
            j04.DataBindings.Add("Checked", DataSet1, "users.j04")

            ' These flags and the ent_ group below are bound the same way as the lettered groups.
            ' A column missing from the query result stops the whole method at that line.
            view_user2.DataBindings.Add("Checked", DataSet1, "users.view_user2")
            cost_view.DataBindings.Add("Checked", DataSet1, "users.cost_view")
            reph_view.DataBindings.Add("Checked", DataSet1, "users.reph_view")
            h_aten.DataBindings.Add("Checked", DataSet1, "users.h_aten")

            tar.DataBindings.Add("Checked", DataSet1, "users.tar")
            rep03.DataBindings.Add("Checked", DataSet1, "users.rep03")
            rep04.DataBindings.Add("Checked", DataSet1, "users.rep04")

            ent_add.DataBindings.Add("Checked", DataSet1, "users.ent_add")
            ent_open.DataBindings.Add("Checked", DataSet1, "users.ent_open")
            ent_dell.DataBindings.Add("Checked", DataSet1, "users.ent_dell")
            ent_edit.DataBindings.Add("Checked", DataSet1, "users.ent_edit")
            ent_tas.DataBindings.Add("Checked", DataSet1, "users.ent_tas")

            ' user_yr_list is reached only when every binding above succeeded. Any exception skips
            ' it and jumps to the Catch.
            user_yr_list()
        Catch ex As Exception
            ' Shows a fixed error message; the exception details are not displayed.
            msgbox_f0("حدث خطأ غير معروف يرجى التدقيق والمحاوله مره أخرى ")
            ' Closes the shared connection so a failure part-way through loading does not leave
            ' Conn open for later callers.
            Conn.Close()
        End Try
    End Sub


    Private Sub Button11_Click(sender As Object, e As EventArgs)

    End Sub

End Class
