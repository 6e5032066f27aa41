' Dialog for quickly creating an item: Button2 checks that a code and name are entered, replaces
' the code with a newly generated one, and inserts a kinds row that uses fixed defaults for most
' columns. After that insert succeeds, it writes one kinds_units row and then one kinds_frist_r
' opening row per store. All database work goes through the shared Conn. Each method opens and
' closes Conn itself, so one method must close it before the next one opens it. The load handler
' and the price handlers only prepare and limit what is typed into the form.
Imports System.Data.SqlClient
Public Class sim_kind
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click

        ' The user must type a code even though maxid_kinds overwrites k_code right after this
        ' check.
        If String.IsNullOrEmpty(k_code.Text) = True Or String.IsNullOrEmpty(k_name.Text) = True Then
            msgbox_f0("يجب كتابة كود الصنف واسم الصنف")

        Else


            ' The insert uses whatever k_code holds after this call, including the empty text
            ' maxid_kinds leaves when its query fails.
            maxid_kinds()
            Try
                Dim stxt =
               "INSERT INTO kinds (k_code,k_name,k_decrp,k_kind1,k_kind2,k_kind3,k_kind4,k_color,k_size,k_weight,k_Figure" _
                        & ",k_nosale,k_tasref,k_lams,stopk" _
                        & ",wasf,model,Txte_image,tax,k_tax_valu" _
                        & ",shamel,kham01,kham02" _
                        & ",mada,place1,place2)" _
                        & "values (@k_code,@k_name,@k_decrp,@k_kind1,@k_kind2,@k_kind3,@k_kind4,@k_color,@k_size,@k_weight,@k_Figure" _
                        & ",@k_nosale,@k_tasref,@k_lams,@stopk" _
                        & ",@wasf,@model,@Txte_image,@tax,@k_tax_valu" _
                        & ",@shamel,@kham01,@kham02" _
                        & ",@mada,@place1,@place2)"

                Dim cmda As SqlCommand = New SqlCommand(stxt, Conn)
                Conn.Open()
                cmda.Parameters.Add("@k_code", SqlDbType.NVarChar).Value = k_code.Text
                cmda.Parameters.Add("@k_name", SqlDbType.NVarChar).Value = k_name.Text
                cmda.Parameters.Add("@k_decrp", SqlDbType.NVarChar).Value = k_decrp.Text

                ' Only code, name, description and the no-sale box come from the form; every other
                ' column below gets a fixed default.
                cmda.Parameters.Add("@k_kind1", SqlDbType.NVarChar).Value = ""
                cmda.Parameters.Add("@k_kind2", SqlDbType.NVarChar).Value = ""
                cmda.Parameters.Add("@k_kind3", SqlDbType.NVarChar).Value = ""
                cmda.Parameters.Add("@k_kind4", SqlDbType.NVarChar).Value = ""

                cmda.Parameters.Add("@k_color", SqlDbType.NVarChar).Value = ""
                cmda.Parameters.Add("@k_size", SqlDbType.NVarChar).Value = ""
                cmda.Parameters.Add("@k_weight", SqlDbType.NVarChar).Value = ""
                cmda.Parameters.Add("@k_Figure", SqlDbType.NVarChar).Value = ""


                cmda.Parameters.Add("@k_nosale", SqlDbType.Bit).Value = k_nosale.Checked
                cmda.Parameters.Add("@k_tasref", SqlDbType.Bit).Value = False
                cmda.Parameters.Add("@k_lams", SqlDbType.Bit).Value = False
                cmda.Parameters.Add("@stopk", SqlDbType.Bit).Value = False
                cmda.Parameters.Add("@wasf", SqlDbType.NVarChar).Value = ""
                cmda.Parameters.Add("@model", SqlDbType.NVarChar).Value = ""
                cmda.Parameters.Add("@Txte_image", SqlDbType.NVarChar).Value = ""

                ' Each new item is marked taxed and gets the value from GlobalVariables.tax_valu0
                ' passed through NZ.
                cmda.Parameters.Add("@tax", SqlDbType.Bit).Value = True
                cmda.Parameters.Add("@k_tax_valu", SqlDbType.NVarChar).Value = NZ(GlobalVariables.tax_valu0)
                ' An NVarChar parameter holding False is sent as its text form, "False".
                cmda.Parameters.Add("@shamel", SqlDbType.NVarChar).Value = False

                cmda.Parameters.Add("@kham01", SqlDbType.NVarChar).Value = "صنف عادي"
                cmda.Parameters.Add("@kham02", SqlDbType.Bit).Value = False
                cmda.Parameters.Add("@mada", SqlDbType.NVarChar).Value = ""
                cmda.Parameters.Add("@place1", SqlDbType.NVarChar).Value = ""
                cmda.Parameters.Add("@place2", SqlDbType.NVarChar).Value = ""

                ' ExecuteNonQuery returns the number of rows inserted, and any count other than
                ' zero counts as True here.
                If cmda.ExecuteNonQuery Then
                    ' Conn must be closed here because sav_unts and isert_stors each call
                    ' Conn.Open, and opening a connection that is already open throws.
                    Conn.Close()
                    sav_unts()
                    isert_stors()
                    msgbox_f0("تم حفظ الصنف بنجاح ")
                    ' An open picker, refreshed when new_kind closes, lists the new item by its name.
                    kind_in.s1.Text = k_name.Text
                    new_kind.Close()
                    Me.Close()

                End If
                Conn.Close()
            Catch ex As Exception
                ' Any failure in the insert or in the follow-up calls ends up here, but unit and
                ' store rows are only attempted after the kinds insert has succeeded.
                msgbox_f0("01حدث خطأ غير معروف أثناء تخزين البيانات يرجى التدقيق والمحاوله مره أخرى ")

                Conn.Close()
            End Try


            ' Set on every path that gets past validation, whether the save worked or not.
            Me.DialogResult = Windows.Forms.DialogResult.OK


        End If

    End Sub
    ''' <summary>
    ''' Creates an opening-balance row for the current item in every store, using unit number "1", a
    ''' fixed unit name rather than k_unit_name, and today's date and time.
    ''' </summary>
    Public Sub isert_stors()
        Try
            Conn.Open()
            Dim cmd As SqlCommand
            Dim da As SqlDataAdapter
            Dim ds As DataSet
            Dim sql As String = String.Empty
            ' All stores are loaded into a DataSet first and Conn is closed, so the loop below can
            ' reopen it for each insert.
            sql = "SELECT * from stors "
            cmd = New SqlCommand(sql, Conn)
            da = New SqlDataAdapter(cmd)
            ds = New DataSet()
            da.Fill(ds, "stors")
            Conn.Close()

            ' Column 1 of each stors row is used as the store id and column 2 as its name; an
            ' empty stors table writes no rows.
            For i As Integer = 0 To ds.Tables(0).Rows.Count - 1
                Dim x As String = ds.Tables(0).Rows(i).Item(1).ToString
                Dim y As String = ds.Tables(0).Rows(i).Item(2).ToString

                Dim stxt =
              "INSERT INTO kinds_frist_r (k_code,k_unit_nom,k_unit_name,stor_id" _
                        & ",stor_name,raseed_f,raseed_date,gor_id,gor_id_ky" _
                        & ",lok,des,raseed_time,yr,branch_id)" _
                        & "values (@k_code,@k_unit_nom,@k_unit_name,@stor_id" _
                        & ",@stor_name,@raseed_f,@raseed_date,@gor_id,@gor_id_ky" _
                        & ",@lok,@des,@raseed_time,@yr,@branch_id)"

                Dim cmda As SqlCommand = New SqlCommand(stxt, Conn)
                Conn.Open()
                cmda.Parameters.Add("@k_code", SqlDbType.NVarChar).Value = k_code.Text
                cmda.Parameters.Add("@k_unit_nom", SqlDbType.NVarChar).Value = "1"
                cmda.Parameters.Add("@k_unit_name", SqlDbType.NVarChar).Value = "حبة"
                ' x is text and is converted to Int when the command runs, so a stored id that is
                ' not numeric makes the insert throw.
                cmda.Parameters.Add("@stor_id", SqlDbType.Int).Value = x
                cmda.Parameters.Add("@stor_name", SqlDbType.NVarChar).Value = y
                cmda.Parameters.Add("@raseed_f", SqlDbType.NVarChar).Value = "kinds"
                cmda.Parameters.Add("@raseed_date", SqlDbType.Date).Value = Date.Now.Date
                cmda.Parameters.Add("@raseed_time", SqlDbType.Time).Value = DateTime.Now.TimeOfDay
                cmda.Parameters.Add("@yr", SqlDbType.Int).Value = GlobalVariables.curnt_year
                cmda.Parameters.Add("@branch_id", SqlDbType.Int).Value = GlobalVariables.c_Branch_Id
                ' The year and branch above come from GlobalVariables; group and lock fields are
                ' always zero or False for a new item.
                cmda.Parameters.Add("@gor_id", SqlDbType.Int).Value = "0"
                cmda.Parameters.Add("@gor_id_ky", SqlDbType.NVarChar).Value = ""
                cmda.Parameters.Add("@lok", SqlDbType.Bit).Value = "False"
                cmda.Parameters.Add("@des", SqlDbType.NVarChar).Value = ""

                cmda.ExecuteNonQuery()
                Conn.Close()
            Next
        Catch ex As SqlException
            MsgBox(ex.ToString)
            Conn.Close()
        End Try
    End Sub
    ''' <summary>
    ''' Writes the item's single base unit, with unit number 1 and factor 1, from the unit name,
    ''' barcode and four prices on the form.
    ''' </summary>
    Public Sub sav_unts()
        Try
            Dim stxt =
                 "INSERT INTO kinds_units (k_code,k_unit_nom,k_unit_name" _
                           & ",k_unit_shad,k_unit_barcode,k_unit_price1" _
                           & ",k_unit_price2,k_unit_price3,k_uint_puy" _
                           & ",k_khasm,k_mainsale,k_unit_pasic,touch)" _
                           & "values (@k_code,@k_unit_nom,@k_unit_name" _
                           & ",@k_unit_shad,@k_unit_barcode,@k_unit_price1" _
                           & ",@k_unit_price2,@k_unit_price3,@k_uint_puy" _
                           & ",@k_khasm,@k_mainsale,@k_unit_pasic,@touch)"

            Dim cmda As SqlCommand = New SqlCommand(stxt, Conn)
            Conn.Open()
            cmda.Parameters.Add("@k_code", SqlDbType.NVarChar).Value = k_code.Text
            cmda.Parameters.Add("@k_unit_nom", SqlDbType.Int).Value = 1
            cmda.Parameters.Add("@k_unit_name", SqlDbType.NVarChar).Value = k_unit_name.Text
            cmda.Parameters.Add("@k_unit_shad", SqlDbType.Int).Value = 1
            cmda.Parameters.Add("@k_unit_barcode", SqlDbType.NVarChar).Value = k_unit_barcode.Text

            ' The price text is converted to Decimal only at execution, so an empty or malformed
            ' price such as "1.2.3" throws, and the catch shows the error text.
            cmda.Parameters.Add("@k_unit_price1", SqlDbType.Decimal).Value = k_unit_price1.Text
            cmda.Parameters.Add("@k_unit_price2", SqlDbType.Decimal).Value = k_unit_price2.Text
            cmda.Parameters.Add("@k_unit_price3", SqlDbType.Decimal).Value = k_unit_price3.Text
            cmda.Parameters.Add("@k_uint_puy", SqlDbType.Decimal).Value = k_uint_puy.Text


            cmda.Parameters.Add("@k_khasm", SqlDbType.Decimal).Value = "0"
            ' The main sale price copies price 1, and discount and touch start at "0".
            cmda.Parameters.Add("@k_mainsale", SqlDbType.Decimal).Value = k_unit_price1.Text
            cmda.Parameters.Add("@k_unit_pasic", SqlDbType.NVarChar).Value = "نعم"

            cmda.Parameters.Add("@touch", SqlDbType.NVarChar).Value = "0"

            If cmda.ExecuteNonQuery Then

                Conn.Close()
            End If
        Catch ex As Exception
            Conn.Close()
            MsgBox(ex.ToString)

        End Try

    End Sub
    ''' <summary>
    ''' Sets k_code to one more than the highest code in kinds read as an integer, e.g. 10045 gives
    ''' 10046. CONVERT(INT, k_code) needs every stored code to be numeric text; if the query throws,
    ''' k_code is cleared and the error is shown.
    ''' </summary>
    Public Sub maxid_kinds()
        Try
            Dim command As SqlCommand
            Dim dataReader As SqlDataReader
            Dim sqlQuery As String = "SELECT max(CONVERT(INT, k_code)) as id FROM kinds"
            command = New SqlCommand(sqlQuery, Conn)
            Conn.Open()
            dataReader = command.ExecuteReader()
            dataReader.Read()

            ' The reader's single row holds the max as "id", e.g. a max of 10045 makes k_code
            ' "10046".
            k_code.Text = (NZ(dataReader("id")) + 1)
            dataReader.Close()
            Conn.Close()

        Catch ex As Exception
            Conn.Close()
            k_code.Text = ""
            MsgBox(ex.ToString)
        End Try
        ' A computed code of 1 makes numbering start at 10001 instead.
        If k_code.Text = "1" Then
            k_code.Text = "10001"
        End If
    End Sub

    Private Sub Button1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Fills the barcode with two random integers joined as text and cut or padded to 13 characters
    ''' by LSet.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Dim veryLong As String
        Dim random = New Random()
        Dim value1 As Integer = random.Next(0, 999999999)
        Dim random2 = New Random()
        Dim value2 As Integer = random2.Next(1, 777777777)
        ' For example, 123456789 and 45678 join to "12345678945678" (14 characters), which becomes
        ' "1234567894567"; a shorter join is padded with trailing spaces.
        veryLong = LSet(value1 & value2, 13)
        k_unit_barcode.Text = veryLong

    End Sub

    ''' <summary>
    ''' Loads the unit choices from the units table and defaults to a fixed unit, then takes the
    ''' three price captions from prop through DLookup2.
    ''' </summary>
    Private Sub sim_kind_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ComboBoxData(k_unit_name, "units", "unit_name", "unit_name like'%%'", "unit_name")
        k_unit_name.Text = "حبة"
        lbl1.Text = NZ(DLookup2("lbl_sale1", "prop"))
        lbl2.Text = NZ(DLookup2("lbl_sale2", "prop"))
        lbl3.Text = NZ(DLookup2("lbl_sale3", "prop"))
    End Sub

    ''' <summary>
    ''' Typing in price 1 overwrites prices 2 and 3, so prices 2 and 3 must be edited after price 1
    ''' to keep different values.
    ''' </summary>
    Private Sub k_unit_price1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles k_unit_price1.TextChanged
        k_unit_price2.Text = k_unit_price1.Text
        k_unit_price3.Text = k_unit_price1.Text
    End Sub

    ''' <summary>
    ''' Only digits, backspace and "." pass, and the same filter is used on every price box; pasting
    ''' skips KeyPress and repeated dots still get through.
    ''' </summary>
    Private Sub k_uint_puy_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles k_uint_puy.KeyPress
        If Not IsNumeric(e.KeyChar) AndAlso e.KeyChar <> ControlChars.Back AndAlso _
       e.KeyChar <> "."c Then
            e.Handled = True
        End If
    End Sub

    Private Sub k_unit_price1_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles k_unit_price1.KeyPress
        If Not IsNumeric(e.KeyChar) AndAlso e.KeyChar <> ControlChars.Back AndAlso _
       e.KeyChar <> "."c Then
            e.Handled = True
        End If
    End Sub

    Private Sub k_unit_price3_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles k_unit_price3.KeyPress
        If Not IsNumeric(e.KeyChar) AndAlso e.KeyChar <> ControlChars.Back AndAlso _
     e.KeyChar <> "."c Then
            e.Handled = True
        End If
    End Sub

    Private Sub k_unit_price2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles k_unit_price2.TextChanged

    End Sub

    Private Sub k_unit_price2_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles k_unit_price2.KeyPress
        If Not IsNumeric(e.KeyChar) AndAlso e.KeyChar <> ControlChars.Back AndAlso _
     e.KeyChar <> "."c Then
            e.Handled = True
        End If
    End Sub
End Class
