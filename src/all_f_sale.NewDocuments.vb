' Launches new sales documents: on load it checks the user's rights, fills the filter combo boxes
' and hides tax and other columns, and its button opens a new sales invoice, sales return or price
' quotation chosen in g_kind0. Each new document is numbered by reading the largest numeric
' fs_code in its table and adding one. When u_separeat is the string "True", only rows of the
' current year count. The three maxid routines and the invoice branch share the global Conn,
' opening and closing it around a single reader each time.
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraGrid.Views.Grid
Imports System.Data.SqlClient

Partial Public Class all_f_sale
    Inherits System.Windows.Forms.Form

    Private Sub all_f_sale_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' A user at the restricted level needs at least one of u_s01, u_s05 or u_s17. Without any
        ' of them the load stops here and the combo boxes stay unfilled.
        If u_level = "مستخدم" And u_s01 = False And u_s05 = False And u_s17 = False Then
            msgbox_f0("عفوا يا سيد : " & My.Settings.user_in & "  ليس لديك صلاحية")
            Exit Sub
        End If
        ' The like '%%' filters match every non-null value. Cash boxes are filled through
        ' ComboBoxData_non with an exact ac_kind match. Sales reps match any account whose kind
        ' contains that text.
        ComboBoxData(stor_name0, "stors", "stor_name", "stor_name like'%%'", "stor_name")
        ComboBoxData_non(box_name0, "acounts", "ac_name", "ac_kind='صندوق'", "ac_name")
        ComboBoxData(mandop0, "acounts", "ac_name", "ac_kind like'%مندوب مبيعات%'", "ac_name")
        ComboBoxData(user0, "users", "U_username", "U_username like'%%'", "U_username")

        ' The texts are blanked after filling so that no filter starts preselected.
        stor_name0.Text = ""
        box_name0.Text = ""
        mandop0.Text = ""
        user0.Text = ""
        ds = New DataSet()
        reng.SelectedIndex = 4

        If tax_ok0 = True Then
            g_tax.Visible = True
            g_tax_l.Visible = True
        Else
            ' Columns are hidden by setting their width to zero rather than removing them, because
            ' code here addresses them by fixed index (11, 12, 19, 15). Reordering the columns
            ' would hide the wrong ones.
            ListView1.Columns(11).Width = 0
            List2.Columns(12).Width = 0
            g_tax.Visible = False
            g_tax_l.Visible = False

        End If

        ' When reph_view is False, g6, its label and the matching columns (19 in ListView1, 15 in
        ' List2) are hidden the same zero-width way.
        If reph_view = False Then
            g6.Visible = False
            Label12.Visible = False
            ListView1.Columns(19).Width = 0
            List2.Columns(15).Width = 0
        End If

    End Sub
    ''' <summary>
    ''' Sets fs_code on the default f_sale form to one more than the highest fs_code in f_sale.
    ''' Example: stored codes "7", "12" and "40" give 41. CONVERT(INT, ...) makes the maximum
    ''' numeric, so "9" does not outrank "10" as it would in a text comparison.
    ''' </summary>
    Sub maxid_f_sale()
        Try
            Dim CmdString As String
            If u_separeat = "True" Then
                CmdString = "SELECT max(CONVERT(INT, fs_code)) as id FROM f_sale  where yr =@yr"
            Else
                CmdString = "Select max(CONVERT(INT, fs_code)) As id FROM f_sale"
            End If
            Dim cmd As SqlCommand = New SqlCommand(CmdString, Conn)
            If u_separeat = "True" Then
                ' The year goes in as a text parameter, so with separate years each year's
                ' numbering runs on its own.
                cmd.Parameters.AddWithValue("@yr", CStr(curnt_year))
            End If
            Conn.Open()
            Dim reader As SqlDataReader = cmd.ExecuteReader()
            reader.Read()

            ' The query returns a single row, which is read once. With an empty table the maximum
            ' is NULL, and it passes through NZ before one is added.
            f_sale.fs_code.Text = NZ(reader("id")) + 1
            reader.Close()
            Conn.Close()
        Catch ex As Exception
            Conn.Close()
            msgbox_f0(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Same numbering as maxid_f_sale, applied to the re_sale table and the default re_sale form.
    ''' </summary>
    Sub maxid_re_sale()
        Try
            Dim CmdString As String
            If u_separeat = "True" Then
                CmdString = "SELECT max(CONVERT(INT, fs_code)) as id FROM re_sale  where yr =@yr"
            Else
                CmdString = "Select max(CONVERT(INT, fs_code)) As id FROM re_sale"
            End If
            Dim cmd As SqlCommand = New SqlCommand(CmdString, Conn)
            If u_separeat = "True" Then
                cmd.Parameters.AddWithValue("@yr", CStr(curnt_year))
            End If
            Conn.Open()
            Dim reader As SqlDataReader = cmd.ExecuteReader()
            reader.Read()

            re_sale.fs_code.Text = NZ(reader("id")) + 1
            reader.Close()
            Conn.Close()
        Catch ex As Exception
            Conn.Close()
            msgbox_f0(ex.Message)
        End Try

    End Sub
    ''' <summary>
    ''' Same numbering again, applied to the ard table and the default ard form.
    ''' </summary>
    Sub maxid_ard()
        Try
            Dim CmdString As String
            If u_separeat = "True" Then
                CmdString = "SELECT max(CONVERT(INT, fs_code)) as id FROM ard  where yr =@yr"
            Else
                CmdString = "Select max(CONVERT(INT, fs_code)) As id FROM ard"
            End If
            Dim cmd As SqlCommand = New SqlCommand(CmdString, Conn)
            If u_separeat = "True" Then
                cmd.Parameters.AddWithValue("@yr", CStr(curnt_year))
            End If
            Conn.Open()
            Dim reader As SqlDataReader = cmd.ExecuteReader()
            reader.Read()

            ard.fs_code.Text = NZ(reader("id")) + 1
            reader.Close()
            Conn.Close()
        Catch ex As Exception
            Conn.Close()
            msgbox_f0(ex.Message)
        End Try

    End Sub

    Private Sub Button3_Click(sender As System.Object, e As System.EventArgs) Handles Button3.Click
        ' The text selected in g_kind0 picks the document type. Each branch checks its own right
        ' (u_s02, u_s06 or u_s18) for restricted users.
        Select Case g_kind0.EditValue
            Case "فواتير البيع"
                If u_level = "مستخدم" And u_s02 = False Then
                    msgbox_f0("عفوا يا سيد : " & My.Settings.user_in & "  ليس لديك صلاحية")
                    Exit Sub
                End If
                ' Invoices get a new instance on every click, so several can be open at once.
                ' Their code is computed inline because maxid_f_sale writes to the default
                ' instance, not to child1.
                Dim child1 As New f_sale
                child1.s_date.EditValue = Date.Today
                child1.s_time.EditValue = Date.Now
                ' hala marks the form as new, and the customer fields start from the globals nakd,
                ' nakd_t and nakd_tax.
                child1.hala.Text = "new"
                child1.hala2.Text = "جديد"
                child1.mandop.Text = ""
                child1.ac_code0.Text = nakd
                child1.ac_name0.Text = nakd_t
                child1.ac_tax.Checked = nakd_tax
                child1.MdiParent = g_mainform
                child1.Show()
                Try
                    Dim CmdString As String
                    If u_separeat = "True" Then
                        CmdString = "SELECT max(CONVERT(INT, fs_code)) as id FROM f_sale  where yr =@yr"
                    Else
                        CmdString = "Select max(CONVERT(INT, fs_code)) As id FROM f_sale"
                    End If
                    Dim cmd As SqlCommand = New SqlCommand(CmdString, Conn)
                    If u_separeat = "True" Then
                        cmd.Parameters.AddWithValue("@yr", CStr(curnt_year))
                    End If
                    Conn.Open()
                    Dim reader As SqlDataReader = cmd.ExecuteReader()
                    reader.Read()

                    child1.fs_code.Text = NZ(reader("id")) + 1
                    reader.Close()
                    Conn.Close()
                Catch ex As Exception
                    Conn.Close()
                    msgbox_f0(ex.Message)
                End Try
                child1.Focus()
            Case "مرتجع البيع"
                If u_level = "مستخدم" And u_s06 = False Then
                    msgbox_f0("عفوا يا سيد : " & My.Settings.user_in & "  ليس لديك صلاحية")
                    Exit Sub
                End If
                ' Returns use the single default re_sale instance, so an already open one is only
                ' focused, which keeps its entered data intact.
                If (From ChildForm As re_sale In System.Windows.Forms.Application.OpenForms.OfType(Of re_sale)).Any Then
                    msgbox_f0(" مفتوح مسبقا  ... يرجى الإغلاق لفتح نسخة جديدة")
                    re_sale.Focus()
                Else
                    re_sale.MdiParent = g_mainform
                    re_sale.s_date.EditValue = Date.Today
                    re_sale.s_time.EditValue = Date.Now
                    re_sale.hala.Text = "new"
                    re_sale.hala2.Text = "جديد"
                    re_sale.mandop.Text = ""
                    re_sale.ac_code0.Text = nakd
                    re_sale.ac_name0.Text = nakd_t
                    re_sale.ac_tax.Checked = nakd_tax
                    re_sale.Show()
                    ' Numbering runs after Show, on the same default instance that maxid_re_sale
                    ' writes to.
                    maxid_re_sale()
                End If
            Case "عروض أسعار"
                If u_level = "مستخدم" And u_s18 = False Then
                    msgbox_f0("عفوا يا سيد : " & My.Settings.user_in & "  ليس لديك صلاحية")
                    Exit Sub
                End If
                If (From ChildForm As ard In System.Windows.Forms.Application.OpenForms.OfType(Of ard)).Any Then
                    msgbox_f0(" مفتوح مسبقا  ... يرجى الإغلاق لفتح نسخة جديدة")
                    ard.Focus()
                Else
                    ' Quotations follow the returns pattern but set no customer or tax defaults.
                    ard.MdiParent = g_mainform
                    ard.s_date.EditValue = Date.Today
                    ard.s_time.EditValue = Date.Now
                    ard.hala.Text = "new"
                    ard.hala2.Text = "جديد"
                    ard.mandop.Text = ""
                    ard.Show()
                    maxid_ard()
                End If
        End Select
    End Sub


    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click
        Me.Close()
    End Sub

End Class
