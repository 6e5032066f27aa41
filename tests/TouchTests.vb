''' <summary>The touch point of sale (touch), which the log-in opens for a user whose start screen is "نقطة بيع لمس".</summary>
Public Class TouchTests
    Implements IDisposable
    ReadOnly t As touch

    ''' <summary>Group 1 قرطاسية holds دفتر (10 % off its unit) and قلم, group 2 أدوات is empty; the cashier كاشير (the schema's default receipt layout) logs in.</summary>
    Public Sub New()
        Seed()
        Sql("UPDATE kinds SET k_kind1=@p0", "قرطاسية")
        Sql("UPDATE kinds_units SET k_khasm=10 WHERE k_code=@p0", "10")
        Sql("INSERT INTO t_group (g_nom, g_name) VALUES (1, @p0), (2, @p1)", "قرطاسية", "أدوات")
        Sql("INSERT INTO users (U_username, U_pasward, u_level, defult_box_name, defult_Branch_Name, defult_form) VALUES (@p0, '1', @p1, @p2, @p3, @p4)",
            "كاشير", "مستخدم", "الصندوق الرئيسي", "المخزن الرئيسي", "نقطة بيع لمس")
        Dim p As New pass
        p.Show()
        p.U_username.Text = "كاشير"
        p.U_pasward.Text = "1"
        p.Button1.PerformClick()
        p.Dispose()
        Application.DoEvents()
        t = CType(Fm.g_mainform.ActiveMdiChild, touch)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        CloseAll()
    End Sub

    ''' <summary>The keypad (tap on the quantity) takes the digits, then the item button is touched.</summary>
    Private Sub Touch(ByVal item As Button, ByVal count As String)
        Answer(Sub() Raise(t.countt, "OnClick", EventArgs.Empty), Sub(k As tch)
                                                                      For Each c In count
                                                                          k.pad.Controls.OfType(Of Button).First(Function(b) b.Text = c).PerformClick()
                                                                      Next
                                                                      k.Button1.PerformClick()
                                                                  End Sub)
        Answer(Sub() item.PerformClick())
    End Sub

    <Fact>
    Public Sub CashierLogsInToTheTouchScreenAndACategoryShowsItsItems()
        Assert.Equal({"كاشير", "new"}, {welnerex.My.MySettings.Default.user_in, t.hala.Text})
        Assert.Equal({"قرطاسية", "أدوات"}, {t.b_g1.Text, t.b_g2.Text})
        t.b_g1.PerformClick()
        Assert.Equal({"دفتر", "62822222", "قلم", "62811111", ""}, {t.tuch1.Text, t.tuch1.Tag, t.tuch2.Text, t.tuch2.Tag, t.tuch3.Text})
        t.b_g2.PerformClick()
        Assert.Equal("", t.tuch1.Text)
    End Sub

    <Fact>
    Public Sub TouchedItemsArePaidWithChangeAndTheRollReceiptPrints()
        t.b_g1.PerformClick()
        Touch(t.tuch2, "3")
        Touch(t.tuch1, "2")
        Assert.Equal("3 0 69", Cells(t.dg, 0, "sf_count", "sf_khasm_c", "sf_total"))
        Assert.Equal("2 10 90", Cells(t.dg, 1, "sf_count", "sf_khasm_c", "sf_total"))
        Assert.Equal("159", Val(t.fs_safi_a.Text).ToString)
        Dim text = Printed(Sub() Answer(Sub() t.Button3.PerformClick(), Sub(f As f_sumery)
                                                                           f.pcash.Text = "200"
                                                                           f.cprint.Checked = True
                                                                           f.Button2.PerformClick()
                                                                       End Sub))
        Assert.Contains("قلم | 3 | 20 | 69", text)
        Assert.Contains("دفتر | 2 | 45 | 90", text)
        Assert.Equal("1 " & nakd & " 159 159 0 200 41 كاشير", Vals("SELECT fs_code, ac_code, fs_safi_a, fs_madfo, fs_baki, pcash, back, user_add FROM f_sale"))
        Assert.Equal("2 5 159", Vals("SELECT count(*), sum(sf_count), sum(sf_total) FROM sf_sale"))
        Assert.Equal("98 97", MainStock())
        Assert.Equal({"new", "2", "0"}, {t.hala.Text, t.fs_code.Text, t.dg.RowCount.ToString})
        u_cash = False
        Touch(t.tuch2, "3")
        Touch(t.tuch1, "2")
        Assert.Equal("159", Val(t.fs_madfo.Text).ToString)
    End Sub
End Class
