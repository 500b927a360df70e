Imports System.Globalization

''' <summary>Start-up behind the licence gate, the home page, backup and restore (jobs J1-J10).</summary>
Public Class JobsHomeTests
    Inherits JobBase

    Private Function OpenForm(Of T As Form)() As T
        ' Returns the most recently opened form of type T, or Nothing if none is open.
        Return Application.OpenForms.OfType(Of T).LastOrDefault()
    End Function

    <Fact>
    Public Sub StartWithoutLicenceShowsSignupAndLoadsNothing()
        Seed()
        ' A new Dashboard, not d, so that its Load runs the licence gate; although Seed added
        ' Alpha, nothing is loaded.
        Dim main As New Dashboard
        Try
            main.Show()
            Dim sign = OpenForm(Of Signup)()
            Assert.NotNull(sign)
            ' Signup opened by the gate has transfer False; the home button opens it with transfer
            ' True, as HomeCellButtons shows. The test sets it before closing.
            Assert.False(sign.transfer)
            Assert.Equal(0, main.Company_ID)
            Assert.Equal(0, main.compselect1.Items.Count)
            sign.transfer = True
            sign.Close()
        Finally
            main.Dispose()
            ' The finally removes this file from the program folder even when an assertion fails.
            File.Delete(Path.Combine(Dir, "x99111100101.dll"))
        End Try
    End Sub

    <Fact>
    Public Sub HomeCellButtons()
        CallForm("celbtn0_Click")
        ' Pages(9) is the ratio overview that JobsPagesTests drives through nesbathagrid.
        Assert.Same(d.pages.Pages(9), d.pages.SelectedPage)
        For Each button In {"celbtn1_Click", "celbtn5_Click", "celbtn7_Click"}
            CallForm(button)
        Next
        Assert.True(OpenForm(Of Signup).transfer)
        ' Between them the three handlers open a Backupfrm, a Qrcodeform and a Signup; closing
        ' them keeps later OpenForm lookups from finding leftovers.
        For Each f As Form In {OpenForm(Of Backupfrm)(), OpenForm(Of Qrcodeform)(), OpenForm(Of Signup)()}
            f.Close()
        Next
    End Sub

    <Fact>
    Public Sub DeleteAllData()
        Seed()
        ' Answering No shows only the question and deletes nothing, so Alpha stays listed.
        Assert.Equal(1, Click("celbtn4_Click", DialogResult.No).Count)
        Assert.Equal(1, d.compselect1.Items.Count)
        Click("celbtn4_Click")
        ' Yes empties both tables, so their row counts sum to 0.
        Assert.Equal(0, Query("SELECT * FROM balance_sheet").Rows.Count + Query("SELECT * FROM company").Rows.Count)
        Assert.Equal(0, d.compselect1.Items.Count)
    End Sub

    <Fact>
    Public Sub BackupAndRestore()
        Seed()
        Dim backup = Path.Combine(Temp, "backup.mdb")
        Dim form As New Backupfrm
        Try
            form.Show()
            ' With no address chosen yet, the save asks for one and writes nothing.
            Assert.Equal({"لطفا آدرس ذخیره بک آپ را انتخاب نمایید"}, Click("btn_saveasBK_Click", target:=form))
            Click("btn_dir_Click", filePath:=backup, target:=form)
            Assert.Equal(backup, form.txt_address.Text)
            Click("btn_saveasBK_Click", target:=form)
            Query("DELETE FROM company")
            CallForm("refresh_Companies")
            ' The restore must bring back Alpha, which was deleted after the backup, and refill
            ' the company list.
            Click("btn_address_restore_Click", filePath:=backup, target:=form)
            Click("btn_restore_Click", target:=form)
            Assert.Equal("Alpha", Query("SELECT name FROM company").Rows(0)(0))
            Assert.Equal(1, d.compselect1.Items.Count)
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub NavigationShortcutsAndSearch()
        CallForm("lb_pic_help1_Click")
        Assert.Same(d.newinfo, d.pages.SelectedPage)
        CallForm("dashboardshow_Click")
        Assert.Same(d.pages.Pages(0), d.pages.SelectedPage)
        d.searchbox.Text = "گردش کالا"
        CallForm("search_btn_pages_Click")
        Assert.Same(d.doregardeshkala, d.pages.SelectedPage)
    End Sub

    <Fact>
    Public Sub TodayInThePersianCalendar()
        CallForm("ovghat_emrooz")
        Dim year = New PersianCalendar().GetYear(Date.Now).ToString()
        ' Each ASCII digit is shifted to the Extended Arabic-Indic range starting at U+06F0; for
        ' example '1' (48 + 1) becomes U+06F1.
        Dim fa = String.Concat(year.Select(Function(c) ChrW(&H6F0 + AscW(c) - 48)))
        Assert.StartsWith("امروز ", d.lbtoday.Text)
        Assert.EndsWith(fa & " خورشیدی", d.lbtoday.Text)
    End Sub

    <Fact>
    Public Sub SettingsSwitchTheGridColouring()
        Dim flags = Field("UI_GridFormatting_active")
        Dim form As New settings
        Try
            form.Show()
            ' Unticking item 1 turns the second flag off, so the saved string starts "1;0;1".
            form.grid_list.SetItemChecked(1, False)
            form.btn_save.PerformClick()
            Assert.Equal("1;0;1", form.is_active_cellFormating().Substring(0, 5))
            ' The dashboard reads the saved setting into its UI_GridFormatting_active flags.
            d.UI_cellformating_check()
            Assert.False(CType(flags.GetValue(d), Boolean())(1))
            Assert.True(CType(flags.GetValue(d), Boolean())(0))
        Finally
            ' Settings persist between runs, so all 15 flags are put back on even when the test
            ' fails.
            My.MySettings.Default.cellFormating = "1;1;1;1;1;1;1;1;1;1;1;1;1;1;1"
            My.MySettings.Default.Save()
        End Try
    End Sub
End Class
