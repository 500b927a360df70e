Imports Telerik.WinControls.UI

''' <summary>New information and the edit page (jobs J15-J22), with the rules they rest on.</summary>
Public Class JobsDataTests
    Inherits JobBase

    Private Const Saved As String = "اطلاعات با موفقیت ثبت شد"
    ''' <summary>
    ''' The workbook lies beside the test assembly in a data folder; openbtn_Click receives its path
    ''' as the answer to the file dialog.
    ''' </summary>
    Private ReadOnly Workbook As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "data", "year.xls")

    ''' <summary>
    ''' Periods are stored with NB appended, as Seed stores them, so the lookup appends it too;
    ''' after Seed, Figure("ca_cash_inventory", "1393") reads 50.
    ''' </summary>
    Private Function Figure(ByVal column As String, ByVal period As String) As Double
        Return CDbl(Query("SELECT " & column & " FROM balance_sheet WHERE financial_period=?", period & NB).Rows(0)(0))
    End Function

    <Fact>
    Public Sub ImportYearFromExcel()
        Dim id = Seed()
        ' Opening only loads the sheet into InstGrid; nothing is stored until importbtn_Click.
        Assert.StartsWith("اطلاعات وارد شد", Click("openbtn_Click", filePath:=Workbook).Single())
        Assert.Equal({Saved}, Click("importbtn_Click"))
        ' The sheet shows this figure as "(1,250)": parentheses mark a negative amount.
        Assert.Equal(-1250, Figure("ca_cash_inventory", "1395"))
        Assert.Equal(840, Figure("mi_inv_semi_manufactured_goods_end_time", "1395"))
        ' The imported year is stored under the company that Seed made current.
        Assert.Equal(id, CInt(Query("SELECT company_id FROM balance_sheet WHERE financial_period=?", "1395" & NB).Rows(0)(0)))
        ' The same period again is refused; a figure that is no number stores nothing.
        Assert.StartsWith("اطلاعات سال 1395", Click("importbtn_Click").Single())
        ' Column 1 of the grid's table holds the values: row 0 is the year, and later rows are
        ' figures.
        Dim table = CType(d.InstGrid.DataSource, DataTable)
        table.Rows(0)(1) = "1396"
        table.Rows(5)(1) = "abc"
        ' 1396 is a new year, so only the non-number "abc" makes this import fail.
        Assert.Equal({"خطایی رخ داده لطفا دوباره امتحان کنید"}, Click("importbtn_Click"))
        table.Rows(0)(1) = DBNull.Value
        ' An empty year is refused before any figure is read.
        Assert.Equal({"لطفا سال مورد نظر را وارد نمایید"}, Click("importbtn_Click"))
        ' Seed's two periods plus 1395 make 3; the failed and refused imports added no rows.
        Assert.Equal(3, Query("SELECT * FROM balance_sheet").Rows.Count)
    End Sub

    <Fact>
    Public Sub EnterYearOnTheForm()
        Seed()
        d.InsertPages.SelectedPage = d.tabInsertForm
        Dim table = CType(d.InstGrid2.DataSource, DataTable)
        Assert.Equal(85, table.Rows.Count)
        table.Rows(0)(1) = "1394"
        ' The thousands separator is accepted: "2,500" is stored as 2500.
        table.Rows(3)(1) = "2,500"
        Assert.Equal({Saved}, Click("importbtn2_Click"))
        Assert.Equal(2500, Figure("ca_cash_inventory", "1394"))
        table.Rows(0)(1) = "1396"
        table.Rows(4)(1) = "abc"
        Assert.Equal({"خطایی رخ داده لطفا دوباره امتحان کنید"}, Click("importbtn2_Click"))
        Edition = "3"
        ' Under the demo edition the same button refuses before saving.
        Assert.Equal({"شما در حال استفاده از نسخه ی دمو هستید. این ویژگی در نسخه ی کنونی پشتیبانی نمی گردد"}, Click("importbtn2_Click"))
    End Sub

    <Fact>
    Public Sub TransferAllDataFromAnotherDatabase()
        Seed()
        Dim other = Path.Combine(Temp, "other.mdb")
        ' The copy is taken after Seed, so it holds Alpha and both periods, while the program's
        ' own database is then emptied.
        File.Copy(DbPath, other)
        Query("DELETE FROM balance_sheet")
        Query("DELETE FROM company")
        CallForm("refresh_Companies")
        ' With inserts into balance_sheet refused, the transfer fails and reports an error; Allow
        ' must come before the retry.
        Refuse("INSERT", "balance_sheet")
        Assert.StartsWith("خطایی رخ داده لطفا فایل اطلاعات را بررسی کرده", Click("importbtn3_Click", filePath:=other).Last())
        Allow()
        ' A successful transfer first asks for confirmation, then reports success.
        Assert.Equal({"آیا از انجام این کار اطمینان دارید؟", "اطلاعات با موفقیت منتقل شد"}, Click("importbtn3_Click", filePath:=other))
        ' The company list is refilled from the transferred data, so Alpha is listed again.
        Assert.Equal(1, d.compselect1.Items.Count)
        Assert.Equal("Alpha", Query("SELECT name FROM company").Rows(0)(0))
        Assert.Equal(2, Query("SELECT * FROM balance_sheet").Rows.Count)
    End Sub

    <Fact>
    Public Sub SetThePeriodLength()
        d.tabdovrezamani_com.Text = "دوره شش ماهه"
        Click("tabdovrezamani_btn_Click")
        ' The period chosen in the box is stored in dovre as a count of days, 186 for this choice.
        Assert.Equal(186L, Query("SELECT days FROM dovre").Rows(0)(0))
        d.tabdovrezamani_com.Text = ""
        ' Clearing the box and then fetching proves that the text comes back from the table, not
        ' from the box.
        CallForm("fetch_dovrezamani")
        Assert.Equal("دوره شش ماهه", d.tabdovrezamani_com.Text)
    End Sub

    ' Opens the edit page and the first listed year, as a click on it does.
    Private Sub OpenYear()
        d.pages.SelectedPage = d.editinfo
        ' Seed's periods are listed newest first, 1393 above 1392, each ending in NB.
        Assert.Equal({"1393" & NB, "1392" & NB}, Enumerable.Range(0, 2).Select(Function(i) d.edityearlist.Items(i).Value.ToString()))
        d.edityearlist.SelectedIndex = 0
        ' Setting SelectedIndex alone does not load the year, so the click handler is called with
        ' the list as sender.
        CallForm("edityearlist_ItemMouseClick", d.edityearlist, Nothing)
    End Sub

    <Fact>
    Public Sub OpenAndSaveAStoredYear()
        Seed()
        OpenYear()
        Assert.Equal(85, d.editgrid.RowCount)
        Dim table = CType(d.editgrid.DataSource, DataTable)
        ' Row 3 is ca_cash_inventory: Seed stored 50 for 1393, and the check after the save reads
        ' back the 75 written here.
        Assert.Equal("50", d.editgrid.Rows(3).Cells(1).Value.ToString())
        table.Rows(3)(1) = "75"
        Assert.Contains("1393", Click("editinfobtn_Click").Single())
        Assert.Equal(75, Figure("ca_cash_inventory", "1393"))
        ' A non-number makes the save fail, and the stored 75 stays.
        table.Rows(3)(1) = "x"
        Assert.Equal({"خطایی رخ داده لطفا دوباره امتحان کنید"}, Click("editinfobtn_Click"))
        Assert.Equal(75, Figure("ca_cash_inventory", "1393"))
    End Sub

    <Fact>
    Public Sub DeleteAStoredYear()
        Seed()
        d.pages.SelectedPage = d.editinfo
        ' With no year loaded nothing is deleted, and no success is reported.
        Assert.Equal({"آیا از حذف اطلاعات اطمینان دارید؟", "خطایی رخ داده لطفا دوباره امتحان کنید"}, Click("editdelinfobtn_Click"))
        OpenYear()
        Click("editdelinfobtn_Click")
        Assert.Equal(0, Query("SELECT * FROM balance_sheet WHERE financial_period=?", "1393" & NB).Rows.Count)
        ' Only 1392 remains listed after 1393 is deleted.
        Assert.Equal(1, DirectCast(d.edityearlist, ListBox).Items.Count)
    End Sub

    <Fact>
    Public Sub ExportTheEditGrid()
        Seed()
        OpenYear()
        Dim xls = Path.Combine(Temp, "year.xls")
        Using answer As New ModalAnswer(filePath:=xls)
            CallForm("editexportbtn_Click")
            ' The export reports exactly one box, the success message.
            Assert.Equal("خروجی اکسل با موفقیت ذخیره شد", answer.WaitFor(1).Single())
        End Using
        Assert.Contains("اطلاعات یکساله ترازنامه", File.ReadAllText(xls))
        ' A file that cannot be written (here a folder) is reported, and the bar is hidden again.
        d.export_progress.Visible = True
        Using answer As New ModalAnswer
            ' The path is a folder, which cannot be written as a file, so the reported message
            ' names it, and the progress bar is hidden again.
            CallForm("RunExportToExcelML", New ExportSerializeObj With {.path = Temp, .grid = d.editgrid, .progress = d.export_progress, .title = ""})
            Assert.Contains(Temp, answer.WaitFor(1).Single())
        End Using
        Assert.False(d.export_progress.Visible)
    End Sub
End Class
