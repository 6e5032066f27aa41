' Loads three list views on this Windows Forms form from SQL Server tables. Each fill runs one
' fixed SELECT over the shared Conn connection, copies the result into a DataSet and turns each
' row into a ListViewItem. Each fill clears its list, opens Conn, reads all rows at once with a
' SqlDataAdapter, and closes Conn in a Finally block. Because all three open and close the same
' connection, they must run one after another and never while Conn is open. The remaining
' declarations are the form's controls.
Imports System.Data.SqlClient
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid
Imports DevExpress.Utils
Imports DevExpress.XtraEditors

Partial Public Class props
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' WithEvents lets Handles clauses in this class bind to these controls' events, and Friend
    ''' makes the controls reachable from other code in the same assembly.
    ''' </summary>
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents eta As System.Windows.Forms.TextBox
    Friend WithEvents NavigationPage2 As DevExpress.XtraBars.Navigation.NavigationPage
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents tax_e As System.Windows.Forms.CheckBox
    Friend WithEvents tax_kind As System.Windows.Forms.ComboBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents tax_file As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents tax_ok As System.Windows.Forms.CheckBox
    Friend WithEvents tax_valu As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents NavigationPage3 As DevExpress.XtraBars.Navigation.NavigationPage
    Friend WithEvents NavigationPage4 As DevExpress.XtraBars.Navigation.NavigationPage
    Friend WithEvents NavigationPage5 As DevExpress.XtraBars.Navigation.NavigationPage
    Friend WithEvents NavigationPage6 As DevExpress.XtraBars.Navigation.NavigationPage
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents miz_tall As System.Windows.Forms.TextBox
    Friend WithEvents miz_ok As System.Windows.Forms.CheckBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents miz_wzn As System.Windows.Forms.TextBox
    Friend WithEvents miz_code As System.Windows.Forms.TextBox
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents miz_begn As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents acount4 As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents acount3 As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents acount2 As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents acount1 As System.Windows.Forms.TextBox
    Friend WithEvents a3 As System.Windows.Forms.TextBox
    Friend WithEvents Button11 As System.Windows.Forms.Button
    Friend WithEvents Button12 As System.Windows.Forms.Button
    Friend WithEvents Button13 As System.Windows.Forms.Button
    Friend WithEvents users_list As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents separeat As System.Windows.Forms.CheckBox
    Friend WithEvents NavigationPage7 As DevExpress.XtraBars.Navigation.NavigationPage
    ''' <summary>
    ''' Each DevExpress RadioGroup holds one choice among its fixed items, read back through its
    ''' selected index or EditValue.
    ''' </summary>
    Friend WithEvents g_cost As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents p_cost As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents lbl_sale3 As System.Windows.Forms.TextBox
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents lbl_sale2 As System.Windows.Forms.TextBox
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents lbl_sale1 As System.Windows.Forms.TextBox
    Friend WithEvents Txte_image As System.Windows.Forms.TextBox
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents taz As System.Windows.Forms.TextBox
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Button17 As System.Windows.Forms.Button
    Friend WithEvents rassed As System.Windows.Forms.CheckBox
    Friend WithEvents use_serial As System.Windows.Forms.CheckBox
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents fasl As System.Windows.Forms.CheckBox
    Friend WithEvents Button35 As System.Windows.Forms.Button
    Friend WithEvents ent_cost As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox

    Sub stors_list_fill()
        ' The list is cleared before Conn.Open, so if the open or the fill throws, the list is
        ' left empty rather than showing rows from an earlier fill.
        stors_list.Items.Clear()
        ' Conn must be closed on entry, because SqlConnection.Open throws if the connection is
        ' already open. It is closed again when the fill ends, even if it fails.
        Conn.Open()
        Try
            Dim ds As DataSet
            Dim d_cmd As SqlCommand
            Dim DA As SqlDataAdapter
            Dim Qry As String = String.Empty
            ' SELECT * makes the displayed columns depend on the table's column order, so stors
            ' needs at least three columns. The first three become the item text and two subitems.
            Qry = "SELECT * from stors"
            d_cmd = New SqlCommand(Qry, Conn)
            DA = New SqlDataAdapter(d_cmd)
            ds = New DataSet
            ' Fill loads every row into memory under the name "Table", and the loop reads it back
            ' as Tables(0). The loop itself no longer needs the connection.
            DA.Fill(ds, "Table")
            Dim counter As Integer = 0
            Dim rowcount As Integer = 0
            Dim row As Integer

            ' With no rows, rowcount is -1, so the loop from 0 to -1 runs zero times and the list
            ' stays empty. With 4 rows, rows 0 through 3 are added.
            rowcount = ds.Tables(0).Rows.Count - 1
            For row = 0 To rowcount

                Dim lst(2) As String
                ' ToString on a NULL cell (DBNull) gives an empty string, so NULL columns show as
                ' blank text.
                lst(0) = ds.Tables(0).Rows(row).Item(0).ToString
                lst(1) = ds.Tables(0).Rows(row).Item(1).ToString
                lst(2) = ds.Tables(0).Rows(row).Item(2).ToString
                ' A ListViewItem built from a string array uses element 0 as the item text and the
                ' later elements as subitems, in column order.
                Dim itm As New ListViewItem(lst)
                stors_list.Items.Add(itm)
            Next
        Finally
            ' Closing in Finally returns Conn to the closed state that the next fill's Open
            ' requires.
            Conn.Close()
        End Try

    End Sub
    Sub box_list_fill()
        box_list.Items.Clear()
        ' Conn must be closed here, as in stors_list_fill, so this fill cannot run while another
        ' fill still holds the connection open.
        Conn.Open()
        Try
            Dim ds As DataSet
            Dim d_cmd As SqlCommand
            Dim DA As SqlDataAdapter
            Dim Qry As String = String.Empty
            ' Only accounts whose ac_kind equals this fixed value are listed. The column aliases
            ' do not matter to the loop, which reads by position: column 0 is id_nom and column 1
            ' is ac_name.
            Qry = "SELECT id_nom as oto, ac_name as id FROM acounts  where ac_kind='صندوق'"
            d_cmd = New SqlCommand(Qry, Conn)
            DA = New SqlDataAdapter(d_cmd)
            ds = New DataSet
            DA.Fill(ds, "Table")
            Dim counter As Integer = 0
            Dim rowcount As Integer = 0
            Dim row As Integer

            rowcount = ds.Tables(0).Rows.Count - 1
            For row = 0 To rowcount

                Dim lst(1) As String
                lst(0) = ds.Tables(0).Rows(row).Item(0).ToString
                lst(1) = ds.Tables(0).Rows(row).Item(1).ToString
                ' Item text is the account's id_nom, and its single subitem is ac_name.
                Dim itm As New ListViewItem(lst)
                box_list.Items.Add(itm)
            Next
        Finally
            Conn.Close()
        End Try

    End Sub
    Sub users_list_fill()
        users_list.Items.Clear()
        ' Conn must be closed on entry here too, because all three fills share it.
        Conn.Open()
        Try
            Dim ds As DataSet
            Dim d_cmd As SqlCommand
            Dim DA As SqlDataAdapter
            Dim Qry As String = String.Empty
            ' Only the first two columns of users are shown, taken by position, so changing that
            ' table's column order changes what the list displays.
            Qry = "SELECT * from users"
            d_cmd = New SqlCommand(Qry, Conn)
            DA = New SqlDataAdapter(d_cmd)
            ds = New DataSet
            DA.Fill(ds, "Table")
            Dim counter As Integer = 0
            Dim rowcount As Integer = 0
            Dim row As Integer

            rowcount = ds.Tables(0).Rows.Count - 1
            ' As in the other fills, an empty users table leaves the list cleared and empty.
            For row = 0 To rowcount

                Dim lst(1) As String
                lst(0) = ds.Tables(0).Rows(row).Item(0).ToString
                lst(1) = ds.Tables(0).Rows(row).Item(1).ToString
                Dim itm As New ListViewItem(lst)
                users_list.Items.Add(itm)
            Next
        Finally
            ' Conn is closed even if the fill or the loop throws, so a later fill can open it
            ' again.
            Conn.Close()
        End Try

    End Sub
End Class
