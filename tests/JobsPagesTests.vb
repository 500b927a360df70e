Imports Telerik.WinControls.UI
Imports Telerik.Charting

''' <summary>The statement pages, the ratio overview and the 45 ratio pages (jobs J23-J40).</summary>
Public Class JobsPagesTests
    Inherits JobBase

    Public Shared ReadOnly Property RatioPages As IEnumerable(Of Object())
        Get
            ' The values 10 through 54 give 45 pages, one theory case each.
            Return Enumerable.Range(10, 45).Select(Function(i) New Object() {i})
        End Get
    End Property

    ' Opens page i as the user would (pages_Click runs on the page change); returns the boxes shown.
    Private Function Open(ByVal i As Integer) As List(Of String)
        Using answer As New ModalAnswer
            ' Changing SelectedPage runs pages_Click; every box it shows is answered and returned.
            d.pages.SelectedPage = d.pages.Pages(i)
            Return answer.Answered
        End Using
    End Function

    ' Opens page i once while the statement views cannot be read, then again: the failed fetch
    ' must leave the shared connection closed for the next one.
    Private Function OpenAfterAFailedFetch(ByVal i As Integer) As List(Of String)
        ' The view's CREATE statement is saved from sqlite_master so that it can be recreated
        ' after being dropped.
        Dim view = Query("SELECT sql FROM sqlite_master WHERE name='bs_sums'").Rows(0)(0).ToString()
        Query("DROP VIEW bs_sums")
        Assert.Equal({"خطایی رخ داده لطفا دوباره امتحان کنید"}, Open(i))
        Query(view)
        ' Opening page 2 in between makes the last Open(i) a real change of page, so pages_Click
        ' runs again.
        Open(2)
        Return Open(i)
    End Function

    Private Function Grid(ByVal i As Integer) As RadGridView
        ' Single throws unless the page holds exactly one grid.
        Return d.pages.Pages(i).Controls.OfType(Of RadGridView).Single()
    End Function

    Private Function Chart(ByVal i As Integer) As RadChart
        Return d.pages.Pages(i).Controls.OfType(Of RadChart).Single()
    End Function

    <Theory>
    <InlineData(4, "total_assets")>
    <InlineData(5, "pli_income")>
    <InlineData(6, "mi_number_shares")>
    <InlineData(7, "p_ca_cash_inventory")>
    <InlineData(8, "p_szi_cost_of")>
    <InlineData(9, "naghdinegi_nesbat_jari")>
    Public Sub StatementPageShowsTheChosenCompanyByPeriod(ByVal page As Integer, ByVal column As String)
        Seed()
        Assert.Empty(OpenAfterAFailedFetch(page))
        Dim g = Grid(page)
        ' Seed's two periods plus one label column give 3 columns, and the first period, 1392, is
        ' in column 1.
        Assert.Equal(3, g.Columns.Count)
        Assert.Equal("1392" & NB, g.Rows(0).Cells(1).Value.ToString())
        ' The column name only labels the theory case in a failure message.
        Assert.True(g.RowCount > 5, column)
    End Sub

    <Theory>
    <MemberData(NameOf(RatioPages))>
    Public Sub RatioPageShowsGridAndChart(ByVal page As Integer)
        Seed()
        Assert.Empty(OpenAfterAFailedFetch(page))
        Assert.Equal(3, Grid(page).Columns.Count)
        Dim c = Chart(page)
        ' The chart has one item per seeded period: 2.
        Assert.Equal(2, c.Series(0).Items.Count)
        ' The first word of the page's text must appear in the chart's title.
        Assert.Contains(d.pages.Pages(page).Text.Split(" "c)(0), c.ChartTitle.TextBlock.Text)
    End Sub

    <Fact>
    Public Sub TickedPeriodsLimitTheRatioPages()
        Seed()
        Open(9)
        Using answer As New ModalAnswer
            ' Clicking column 2 of row 0 ticks that period (its Tag becomes True); the ratio page
            ' then shows only ticked periods, so it has 2 columns and 1393.
            CallForm("nesbathagrid_CellClick", d.nesbathagrid, New GridViewCellEventArgs(0, 2))
        End Using
        Assert.True(d.nesbathagrid.Rows(0).Cells(2).Tag)
        Open(10)
        Assert.Equal(2, d.nesbatjari_grid.Columns.Count)
        Assert.Equal("1393" & NB, d.nesbatjari_grid.Rows(0).Cells(1).Value.ToString())
    End Sub

    <Fact>
    Public Sub DoubleClickOnARatioRowOpensItsPage()
        Seed()
        Open(9)
        Using answer As New ModalAnswer
            ' Double-clicking row 2, column 0 of the overview must open page 10 and draw its chart
            ' with both periods.
            CallForm("nesbathagrid_CellDoubleClick", d.nesbathagrid, New GridViewCellEventArgs(2, 0))
        End Using
        Assert.Same(d.pages.Pages(10), d.pages.SelectedPage)
        Assert.Equal(2, d.nesbatjari_chart.Series(0).Items.Count)
    End Sub

    <Fact>
    Public Sub ChartTypesAndPieRefusedForNegativeValues()
        Seed()
        Open(10)
        Click("nesbatjari_btn_line_Click")
        Assert.Equal(ChartSeriesType.Line, d.nesbatjari_chart.DefaultType)
        Click("nesbatjari_btn_pie_Click")
        Assert.Equal(ChartSeriesType.Pie, d.nesbatjari_chart.DefaultType)
        Click("nesbatjari_btn_bar_Click")
        Assert.Equal(ChartSeriesType.Bar, d.nesbatjari_chart.DefaultType)
        Open(32)
        ' Page 32's series contains a negative value, so the pie is refused and the chart type
        ' stays unchanged.
        Assert.Contains(d.nesbatsoodekhales_chart.Series(0).Items, Function(x) x.YValue < 0)
        Assert.Equal({"کران پایین بازه از صفر کوچکتر است. رسم این نمودار برای این بازه امکان پذیر نیست"}, Click("nesbatsoodekhales_btn_pie_Click"))
        Assert.NotEqual(ChartSeriesType.Pie, d.nesbatsoodekhales_chart.DefaultType)
    End Sub

    <Fact>
    Public Sub ChartColourAxisSideAndPng()
        Seed()
        Open(10)
        ' OK answers the colour dialog, and the series takes color_picker's colour.
        Click("nesbatjari_btn_color_Click", DialogResult.OK)
        Assert.Equal(d.color_picker.SelectedColor, d.nesbatjari_chart.Series(0).Appearance.FillStyle.MainColor)
        ' The align button moves the values to the second Y axis and hides the first.
        Click("nesbatjari_btn_align_Click")
        Assert.Equal(Telerik.Charting.Styles.ChartAxisVisibility.True, d.nesbatjari_chart.PlotArea.YAxis2.Visible)
        Assert.Equal(Telerik.Charting.Styles.ChartAxisVisibility.False, d.nesbatjari_chart.PlotArea.YAxis.Visible)
        Dim png = Path.Combine(Temp, "chart.png")
        ' Saving the image shows no box; the PNG is as wide as the chart.
        Assert.Empty(Click("nesbatjari_btn_chart_exp_Click", filePath:=png))
        Using img = Drawing.Image.FromFile(png)
            Assert.Equal(d.nesbatjari_chart.Width, img.Width)
        End Using
    End Sub

    <Theory>
    <InlineData(9, "export_nesbatha_btn_Click")>
    <InlineData(10, "nesbatjari_btn_excel_exp_Click")>
    Public Sub GridExportedToExcel(ByVal page As Integer, ByVal handler As String)
        Seed()
        Open(page)
        Dim xls = Path.Combine(Temp, "out.xls")
        Using answer As New ModalAnswer(filePath:=xls)
            CallForm(handler)
            Assert.Equal("خروجی اکسل با موفقیت ذخیره شد", answer.WaitFor(1).Single())
        End Using
        Dim sheet = File.ReadAllText(xls)
        ' The exported sheet must contain Seed's period 1393.
        Assert.Contains("1393", sheet)
    End Sub

    <Fact>
    Public Sub PrintShowsPreviewAndDemoRefuses()
        Seed()
        Open(10)
        Dim shown = Click("nesbatjariPrint_Click")
        ' The preview window's caption is the only box recorded.
        Assert.True(shown.SequenceEqual({"Print Preview"}), String.Join("|", shown))
        Edition = "3"
        Assert.Equal({"شما در حال استفاده از نسخه ی دمو هستید. این ویژگی در نسخه ی کنونی پشتیبانی نمی گردد"}, Click("nesbatjariPrint_Click"))
    End Sub

    <Fact>
    Public Sub FormulaShown()
        Assert.Equal({"بدهی جاری / دارايي جاری"}, Click("nesbatjari_lb_formula_Click"))
    End Sub

    <Fact>
    Public Sub LayoutFollowsThePage()
        Seed()
        ' A fixed size makes the layout measurable: the grid's width must equal the page's Right
        ' minus 25.
        d.Size = New Drawing.Size(1280, 800)
        Open(10)
        Assert.Equal(d.nesbatjari.Right - 25, d.nesbatjari_grid.Width)
    End Sub
End Class
