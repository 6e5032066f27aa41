''' <summary>The settings screen (main menu "إعداد البرنامج"): program options, stores, cash boxes and units.</summary>
Public Class SettingsTests
    Implements IDisposable

    Private ReadOnly p As props

    Public Sub New()
        LogInAdmin()
        Fm.g_mainform.Show()
        Fm.g_mainform.إعدادالبرنامجToolStripMenuItem.PerformClick()
        p = Fm.props
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        CloseAll()
    End Sub

    ''' <summary>As the user does: the page shown, the box focused, the value typed; leaving the box writes it to the bound data.</summary>
    Private Sub Enter(ByVal page As DevExpress.XtraBars.Navigation.NavigationPage, ByVal box As Control, ByVal type As Action)
        p.NavigationPane1.SelectedPage = page
        box.Focus()
        type()
    End Sub

    ''' <summary>On the page of stores, boxes and units: selects the row of a list showing name in its last column, clicks a button and says Yes to its question; returns the other boxes' texts.</summary>
    Private Function Click(ByVal b As Button, Optional ByVal list As ListView = Nothing, Optional ByVal name As String = Nothing) As List(Of String)
        p.NavigationPane1.SelectedPage = p.NavigationPage4
        If list IsNot Nothing Then list.Items.Cast(Of ListViewItem)().Single(Function(i) i.SubItems(i.SubItems.Count - 1).Text = name).Selected = True
        Return Answer(Sub() b.PerformClick(), Sub(f As msgbox_3) f.DialogResult = DialogResult.Yes)
    End Function

    Private Function Save(ByVal b As Button) As List(Of String)
        Return Answer(Sub() b.PerformClick())
    End Function

    <Fact>
    Public Sub CompanyTaxAndOptionsAreSavedAndUsedAfterTheNextLogIn()
        Enter(p.NavigationPage1, p.copmpany_a, Sub() p.copmpany_a.Text = "متجر النور")
        Enter(p.NavigationPage2, p.tax_valu, Sub() p.tax_valu.Text = "5")
        Enter(p.NavigationPage2, p.tax_ok, Sub() p.tax_ok.Checked = True)
        Enter(p.NavigationPage3, p.fasl, Sub() p.fasl.Checked = True)
        p.Button1.Focus()
        Assert.Empty(Save(p.Button1))
        Assert.True(p.IsDisposed)
        Assert.Equal("متجر النور 5 True True", Vals("SELECT copmpany_a, tax_valu, tax_ok, fasl FROM prop"))
        copmpany_a_t = Nothing : tax_valu0 = Nothing : tax_ok0 = False : u_fasl = False
        Assert.Empty(LogInAs(Sub() Fm.g_mainform.تسجيلخروجToolStripMenuItem.PerformClick(), "admin", "123"))
        Assert.Equal({"متجر النور", "5", "True", "True"}, {copmpany_a_t, tax_valu0, CStr(tax_ok0), CStr(u_fasl)})
    End Sub

    <Fact>
    Public Sub StoreIsAddedWithOpeningRowsEditedAndDeletedButNotWithMovementsNorTheLast()
        Exec("INSERT INTO kinds_units (k_code, k_unit_name) VALUES ('10', @p0)", "حبة")
        Click(p.Button2)
        Assert.Equal("2", Fm.ad_stor.stor_id.Text)
        Fm.ad_stor.stor_name.Text = "فرع جدة"
        Assert.Equal({"تم الحفظ  بنجاح "}, Save(Fm.ad_stor.Button1))
        Assert.Equal("10 2 فرع جدة", Vals("SELECT k_code, stor_id, stor_name FROM kinds_frist_r"))
        Click(p.Button3, p.stors_list, "فرع جدة")
        Fm.ad_stor.stor_name.Text = "فرع مكة"
        Save(Fm.ad_stor.Button1)
        Assert.Equal("2 فرع مكة", Vals("SELECT stor_id, stor_name FROM stors WHERE oto=2"))
        Exec("INSERT INTO f_sale (fs_code, stor_name, box_name) VALUES (1, @p0, @p1)", "المخزن الرئيسي", "الصندوق الرئيسي")
        Assert.Equal({"لا يمكن حذف هذا المخزن لوجود حركات تمت عليه"}, Click(p.Button7, p.stors_list, "المخزن الرئيسي"))
        p.stors_list.SelectedItems.Clear()
        Assert.Equal({"يرجى اختيار مخزن أو فرع للحذف "}, Click(p.Button7))
        Assert.Equal({"تم حذف المخزن أو الفرع الذي اخترته"}, Click(p.Button7, p.stors_list, "فرع مكة"))
        Assert.Equal("1 0", Vals("SELECT count(*), (SELECT count(*) FROM kinds_frist_r) FROM stors"))
        Assert.Equal({"لايمكن حذف كل المخازن : قم بإنشاء مخزن آخر ثم قم بحذف هذا المخزن "}, Click(p.Button7, p.stors_list, "المخزن الرئيسي"))
    End Sub

    <Fact>
    Public Sub CashBoxIsAddedEditedAndDeletedButNotWithMovementsNorTheLast()
        Click(p.Button8)
        Fm.ad_box.box_name.Text = "صندوق 2"
        Assert.Equal({"تم الحفظ  بنجاح "}, Save(Fm.ad_box.Button1))
        Click(p.Button9, p.box_list, "صندوق 2")
        Fm.ad_box.box_name.Text = "صندوق الفرع"
        Save(Fm.ad_box.Button1)
        Assert.Equal("40002 صندوق الفرع", Vals("SELECT ac_code, ac_name FROM acounts WHERE ac_kind=N'صندوق' AND ac_code<>'40001'"))
        Exec("INSERT INTO f_sale (fs_code, stor_name, box_name) VALUES (1, @p0, @p1)", "المخزن الرئيسي", "الصندوق الرئيسي")
        Assert.Equal({"لا يمكن حذف هذا الصندوق لوجود حركات تمت عليه"}, Click(p.Button10, p.box_list, "الصندوق الرئيسي"))
        p.box_list.SelectedItems.Clear()
        Assert.Equal({"يرجى اختيار صندوق للحذف "}, Click(p.Button10))
        Assert.Equal({"تم حذف الصندوق الذي اخترته"}, Click(p.Button10, p.box_list, "صندوق الفرع"))
        Assert.Equal("1", Vals("SELECT count(*) FROM acounts"))
        Assert.Equal({"لايمكن حذف كل الصناديق : قم بإنشاء صندوق آخر ثم قم بحذف هذا الصندوق "}, Click(p.Button10, p.box_list, "الصندوق الرئيسي"))
    End Sub

    <Fact>
    Public Sub UnitIsAddedEditedAndDeletedButNotTheBaseUnit()
        Click(p.Button4)
        Fm.ad_units.unit_name.Text = "كرتون"
        Assert.Equal({"تم الحفظ  بنجاح "}, Save(Fm.ad_units.Button1))
        Click(p.Button5, p.units_list, "كرتون")
        Fm.ad_units.unit_name.Text = "علبة"
        Save(Fm.ad_units.Button1)
        Assert.Equal("حبة علبة", String.Join(" ", p.units_list.Items.Cast(Of ListViewItem)().Select(Function(i) i.SubItems(1).Text)))
        Assert.Equal({"لا يمكن حذف الوحدة الأساسية"}, Click(p.Button6, p.units_list, "حبة"))
        Assert.Equal({"تم حذف الوحدة التي اخترتها"}, Click(p.Button6, p.units_list, "علبة"))
        Assert.Equal("حبة", Vals("SELECT unit_name FROM units"))
    End Sub
End Class
