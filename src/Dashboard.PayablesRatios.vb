' Drives three ratio pages of the dashboard: chart-type, colour, alignment, formula and export
' buttons, plus a company/period combo that refreshes the page. For two of the ratios, a fetch
' method builds a query on nesbat_mali for the current Company_ID, optionally narrowed to the
' periods ticked in nesbathagrid. It binds the result to that page's grid (through TransposeTBL)
' and to its chart (as a descending DataView). Excel export fills the form-level ExportParamObj
' and hands it to RunExportToExcelML on a new thread, so the click returns at once while
' export_progress reports progress.
Imports System.Data.OleDb
Imports System.IO
Imports System.Management
Imports Telerik.WinControls
Imports Telerik.WinControls.UI
Imports System.Threading
Partial Public Class Dashboard
    Inherits Telerik.WinControls.UI.RadForm

#Region "Ratios"
#Region "سایر نسبت های متفرقه"

#Region " بازده سرمایه گذاری"
    ''' <summary>
    ''' The pie, line and bar buttons each pass only this page's chart to a shared helper; no data
    ''' is refetched when the chart type changes.
    ''' </summary>
    Private Sub bazdehsarmayegozarimo_btn_pie_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bazdehsarmayegozarimo_btn_pie.Click
        chart_type_pie(bazdehsarmayegozarimo_chart)
    End Sub
    Private Sub bazdehsarmayegozarimo_btn_line_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bazdehsarmayegozarimo_btn_line.Click
        chart_type_line(bazdehsarmayegozarimo_chart)
    End Sub
    Private Sub bazdehsarmayegozarimo_btn_bar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bazdehsarmayegozarimo_btn_bar.Click
        chart_type_bar(bazdehsarmayegozarimo_chart)
    End Sub
    ''' <summary>
    ''' Refetches only when the active page's caption equals this literal exactly, so a combo change
    ''' made while another page is in front runs no query; the literal must stay identical to the
    ''' page's Text.
    ''' </summary>
    Private Sub bazdehsarmayegozarimo_comp_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As Telerik.WinControls.UI.Data.PositionChangedEventArgs) Handles bazdehsarmayegozarimo_comp.SelectedIndexChanged
        If pages.SelectedPage.Text = "بازده سرمایه گذاری نسبت های متفرقه" Then
            fetch_nesbat_bazdehsarmayegozarimo()
        End If
    End Sub
    ''' <summary>
    ''' Chart export works on the chart as currently drawn, including any type, colour or axis
    ''' changes made with the other buttons.
    ''' </summary>
    Private Sub bazdehsarmayegozarimo_btn_chart_exp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bazdehsarmayegozarimo_btn_chart_exp.Click
        export_chart(bazdehsarmayegozarimo_chart)
    End Sub
    Private Sub bazdehsarmayegozarimo_btn_excel_exp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bazdehsarmayegozarimo_btn_excel_exp.Click
        ' Any failure here is only logged; unlike the fetch methods, no message box is shown.
        Try
            Dim saveDialog As New SaveFileDialog()
            ' Only the .xls filter is offered, and the chosen FileName is passed to the export
            ' thread unchanged.
            saveDialog.Filter = "Excel (*.xls)|*.xls"
            Dim DR As DialogResult = saveDialog.ShowDialog(Me)
            If DR = System.Windows.Forms.DialogResult.OK Then
                ' The progress bar is reset and shown on the UI thread before the worker starts,
                ' so every export begins from zero.
                export_progress.Text = "Exporting to Excel..."
                export_progress.Value1 = 0
                export_progress.Visible = True
                ' Font and right alignment are applied to the grid before the thread starts; the
                ' export receives this same grid object, so it works from the restyled grid.
                bazdehsarmayegozarimo_grid.Font = New Font("B Nazanin", 12, FontStyle.Regular)
                For i = 0 To bazdehsarmayegozarimo_grid.Columns.Count - 1
                    bazdehsarmayegozarimo_grid.MasterTemplate.Columns(i).TextAlignment = ContentAlignment.MiddleRight
                Next

                ' Start(ExportParamObj) passes the object as the thread's single argument, so
                ' RunExportToExcelML takes one Object parameter; this handler returns as soon as
                ' the thread is started.
                Dim exportThread As New Thread(AddressOf RunExportToExcelML)
                ' ExportParamObj is a form-level object shared by every export button; all four of
                ' its fields are reassigned on each click before Start.
                ExportParamObj.path = saveDialog.FileName
                ' The sheet title is this page's label followed by the combo's current text.
                ExportParamObj.title = "بازده سرمایه گذاری نسبت های متفرقه " + bazdehsarmayegozarimo_comp.Text
                ExportParamObj.grid = bazdehsarmayegozarimo_grid
                ExportParamObj.progress = export_progress
                exportThread.Start(ExportParamObj)
            End If
        Catch
            Logwrite("err: Please See bazdehsarmayegozarimo_btn_excel_exp_Click Sub")
        End Try
    End Sub
    ''' <summary>
    ''' The formula key is the page's identifier string, which is the same prefix used by its
    ''' controls.
    ''' </summary>
    Private Sub bazdehsarmayegozarimo_lb_formula_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bazdehsarmayegozarimo_lb_formula.Click
        Get_formula("bazdehsarmayegozarimo")
    End Sub
    ''' <summary>
    ''' Flips the chart's axis direction through the shared helper; no data is reloaded.
    ''' </summary>
    Private Sub bazdehsarmayegozarimo_btn_align_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bazdehsarmayegozarimo_btn_align.Click
        RTL_LTR_Axis(bazdehsarmayegozarimo_chart)
    End Sub

#End Region

#Region " دفعات واریز بستانکاران"
    ''' <summary>
    ''' Loads one ratio column for the current company and shows it twice: as the transposed table
    ''' in the grid and as a single descending series in the chart. It is called from the combo
    ''' handler only while this page is active.
    ''' </summary>
    Private Sub fetch_nesbat_dafaatvarizbestankaran()
        Dim ds As New DataSet
        Dim da As New OleDbDataAdapter
        Try
            ' periodFilter stays Nothing until the first ticked cell; VB treats Nothing as "" in
            ' comparison and concatenation, so the first match takes the Else branch and gets no
            ' leading OR.
            Dim periodFilter As String = Nothing
            Dim periods As New List(Of Object)
            ' Only row 0 of nesbathagrid is read: a cell whose Tag is True marks its Value as a
            ' selected period. For example, with cells 1 and 3 ticked holding P1 and P3,
            ' periodFilter becomes " financial_period=? OR financial_period=?" and periods holds
            ' P1 then P3.
            For i = 0 To nesbathagrid.Columns.Count - 1
                If nesbathagrid.Rows(0).Cells(i).Tag = True Then
                    If periodFilter <> Nothing Then
                        periodFilter = periodFilter & " OR financial_period=?"
                    Else
                        periodFilter = periodFilter & " financial_period=?"
                    End If
                    periods.Add(nesbathagrid.Rows(0).Cells(i).Value)
                End If
            Next
            ' With nothing ticked there is no period condition, so every row of the company is
            ' returned.
            If periodFilter = Nothing Then
                strSql = "SELECT financial_period,motefareghe_dafaat_variz_bestankaran FROM nesbat_mali WHERE company_id=" + Company_ID.ToString + " order by financial_period"
            Else
                strSql = "SELECT financial_period,motefareghe_dafaat_variz_bestankaran FROM nesbat_mali WHERE company_id=" + Company_ID.ToString + " AND (" + periodFilter + " ) order by financial_period"
            End If
            ' con is opened explicitly; Fill leaves an explicitly opened connection open, which is
            ' why it is closed right after Fill.
            con.Open()
            da = New OleDbDataAdapter(strSql, con)
            ' OleDb placeholders are positional: the "?" name is not used for matching, so values
            ' must be added in the order the loop above built the placeholders. Each value is sent
            ' as a String via CStr.
            For Each selvalue As Object In periods
                da.SelectCommand.Parameters.AddWithValue("?", CStr(selvalue))
            Next
            ds.Clear()
            ' The dataset table name is only a label; the code below reads Tables(0).
            da.Fill(ds, "dafaatvarizbestankaran")
            con.Close()
            ' The grid gets the table returned by TransposeTBL, built from the rows in the
            ' ascending period order set by the SQL.
            Dim transposedTable As DataTable = TransposeTBL(ds.Tables(0))
            dafaatvarizbestankaran_grid.DataSource = transposedTable
            ' The first column gets a minimum width of 220 and the others 150. Each column's
            ' header is copied from the value in that column's first row.
            For j = 0 To dafaatvarizbestankaran_grid.Columns.Count - 1
                dafaatvarizbestankaran_grid.Columns(j).MinWidth = 150
                If j = 0 Then
                    dafaatvarizbestankaran_grid.Columns(j).MinWidth = 220
                End If
                dafaatvarizbestankaran_grid.Columns(j).HeaderText = dafaatvarizbestankaran_grid.Rows(0).Cells(j).Value.ToString
            Next
            ' The chart is unbound and its earlier bound state cleared before the new view is
            ' attached, so series from a previous fetch are not mixed in.
            dafaatvarizbestankaran_chart.DataSource = Nothing
            dafaatvarizbestankaran_chart.Series.ClearDataBoundState()
            ' The chart uses a view sorted by financial_period descending, the opposite of the
            ' ascending order the grid receives.
            Dim dv As DataView = New DataView(ds.Tables(0))
            dv.Sort = "financial_period DESC"
            dafaatvarizbestankaran_chart.ChartTitle.TextBlock.Text = "دفعات واریز بستانکاران " + dafaatvarizbestankaran_comp.Text
            dafaatvarizbestankaran_chart.DataManager.DataSource = dv
            dafaatvarizbestankaran_chart.DataManager.LabelsColumn = "financial_period"
            ' The series is named after the selected column.
            dafaatvarizbestankaran_chart.Series(0).Name = "motefareghe_dafaat_variz_bestankaran"
            dafaatvarizbestankaran_chart.PlotArea.XAxis.DataLabelsColumn = "financial_period"
            ' Labels are rotated to 300 degrees, and the 20 percent bottom and left margins leave
            ' room for the tilted period labels and the Y values.
            dafaatvarizbestankaran_chart.PlotArea.XAxis.Appearance.LabelAppearance.RotationAngle = 300
            dafaatvarizbestankaran_chart.PlotArea.YAxis.Visible = Telerik.Charting.Styles.ChartAxisVisibility.True
            dafaatvarizbestankaran_chart.PlotArea.YAxis2.Visible = Telerik.Charting.Styles.ChartAxisVisibility.False
            dafaatvarizbestankaran_chart.PlotArea.Appearance.Dimensions.Margins.Bottom = Telerik.Charting.Styles.Unit.Percentage(20)
            dafaatvarizbestankaran_chart.PlotArea.Appearance.Dimensions.Margins.Left = Telerik.Charting.Styles.Unit.Percentage(20)
            ' DataBind must come before the label settings and the Items.Count check, because the
            ' series items exist only after binding.
            dafaatvarizbestankaran_chart.DataBind()
            dafaatvarizbestankaran_chart.Series(0).Appearance.ShowLabels = True
            dafaatvarizbestankaran_chart.Series(0).Appearance.LabelAppearance.Visible = True
            ' Fewer than six points gives bars 15 percent wide; for example, 4 periods give 15,
            ' while 6 or more give 0.
            If dafaatvarizbestankaran_chart.Series(0).Items.Count < 6 Then
                dafaatvarizbestankaran_chart.Series(0).Appearance.BarWidthPercent = 15
            Else
                dafaatvarizbestankaran_chart.Series(0).Appearance.BarWidthPercent = 0
            End If
            ' The shared line settings are applied last, after binding and the width choice, and
            ' then Update redraws the chart.
            chart_line_setting(dafaatvarizbestankaran_chart)
            dafaatvarizbestankaran_chart.Update()

        Catch ex As Exception
            ' Closing here lets the next fetch call Open again; Open on an already open
            ' OleDbConnection throws.
            con.Close()
            RadMessageBox.Show(Me, "خطایی رخ داده لطفا دوباره امتحان کنید", "خطا", MessageBoxButtons.OK, Telerik.WinControls.RadMessageIcon.Error)
            Logwrite("err: Please See fetch_nesbat_dafaatvarizbestankaran Sub")
        End Try
    End Sub
    ''' <summary>
    ''' The colour button restyles the existing chart only.
    ''' </summary>
    Private Sub dafaatvarizbestankaran_btn_color_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dafaatvarizbestankaran_btn_color.Click
        chart_color(dafaatvarizbestankaran_chart)
    End Sub
    Private Sub dafaatvarizbestankaran_btn_pie_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dafaatvarizbestankaran_btn_pie.Click
        chart_type_pie(dafaatvarizbestankaran_chart)
    End Sub
    Private Sub dafaatvarizbestankaran_btn_line_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dafaatvarizbestankaran_btn_line.Click
        chart_type_line(dafaatvarizbestankaran_chart)
    End Sub
    Private Sub dafaatvarizbestankaran_btn_bar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dafaatvarizbestankaran_btn_bar.Click
        chart_type_bar(dafaatvarizbestankaran_chart)
    End Sub
    ''' <summary>
    ''' Same caption gate as the other combo handlers; this literal must match this page's Text.
    ''' </summary>
    Private Sub dafaatvarizbestankaran_comp_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As Telerik.WinControls.UI.Data.PositionChangedEventArgs) Handles dafaatvarizbestankaran_comp.SelectedIndexChanged
        If pages.SelectedPage.Text = "دفعات واریز بستانکاران" Then
            fetch_nesbat_dafaatvarizbestankaran()
        End If
    End Sub
    Private Sub dafaatvarizbestankaran_btn_chart_exp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dafaatvarizbestankaran_btn_chart_exp.Click
        export_chart(dafaatvarizbestankaran_chart)
    End Sub
    ''' <summary>
    ''' Same export flow as above, with this page's grid and title; a failure is only logged.
    ''' </summary>
    Private Sub dafaatvarizbestankaran_btn_excel_exp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dafaatvarizbestankaran_btn_excel_exp.Click
        Try
            Dim saveDialog As New SaveFileDialog()
            saveDialog.Filter = "Excel (*.xls)|*.xls"
            Dim DR As DialogResult = saveDialog.ShowDialog(Me)
            If DR = System.Windows.Forms.DialogResult.OK Then
                export_progress.Text = "Exporting to Excel..."
                export_progress.Value1 = 0
                export_progress.Visible = True
                dafaatvarizbestankaran_grid.Font = New Font("B Nazanin", 12, FontStyle.Regular)
                For i = 0 To dafaatvarizbestankaran_grid.Columns.Count - 1
                    dafaatvarizbestankaran_grid.MasterTemplate.Columns(i).TextAlignment = ContentAlignment.MiddleRight
                Next

                Dim exportThread As New Thread(AddressOf RunExportToExcelML)
                ExportParamObj.path = saveDialog.FileName
                ' The title is this ratio's label followed by the combo text.
                ExportParamObj.title = "دفعات واریز بستانکاران " + dafaatvarizbestankaran_comp.Text
                ExportParamObj.grid = dafaatvarizbestankaran_grid
                ExportParamObj.progress = export_progress
                exportThread.Start(ExportParamObj)
            End If
        Catch
            Logwrite("err: Please See dafaatvarizbestankaran_btn_excel_exp_Click Sub")
        End Try
    End Sub
    Private Sub dafaatvarizbestankaran_lb_formula_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dafaatvarizbestankaran_lb_formula.Click
        ' Formula lookup by this page's key string.
        Get_formula("dafaatvarizbestankaran")
    End Sub
    Private Sub dafaatvarizbestankaran_btn_align_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dafaatvarizbestankaran_btn_align.Click
        ' Axis direction toggle for this page's chart.
        RTL_LTR_Axis(dafaatvarizbestankaran_chart)
    End Sub

#End Region

#Region " متوسط حساب بستانکاران"
    ''' <summary>
    ''' Same steps as fetch_nesbat_dafaatvarizbestankaran, differing only in the selected column,
    ''' the dataset label, the target grid and chart, and the title; any change to one should be
    ''' mirrored in the other.
    ''' </summary>
    Private Sub fetch_nesbat_motevasethesabbestankaran()
        Dim ds As New DataSet
        Dim da As New OleDbDataAdapter
        Try
            Dim periodFilter As String = Nothing
            Dim periods As New List(Of Object)
            ' Ticked cells in row 0 of nesbathagrid give the placeholders and the periods list in
            ' matching order, as in the method above.
            For i = 0 To nesbathagrid.Columns.Count - 1
                If nesbathagrid.Rows(0).Cells(i).Tag = True Then
                    If periodFilter <> Nothing Then
                        periodFilter = periodFilter & " OR financial_period=?"
                    Else
                        periodFilter = periodFilter & " financial_period=?"
                    End If
                    periods.Add(nesbathagrid.Rows(0).Cells(i).Value)
                End If
            Next
            ' No ticked period means all of the company's periods are returned.
            If periodFilter = Nothing Then
                strSql = "SELECT financial_period,motefareghe_motevasete_hesabe_bestankaran FROM nesbat_mali WHERE company_id=" + Company_ID.ToString + " order by financial_period"
            Else
                strSql = "SELECT financial_period,motefareghe_motevasete_hesabe_bestankaran FROM nesbat_mali WHERE company_id=" + Company_ID.ToString + " AND (" + periodFilter + " ) order by financial_period"
            End If
            ' The explicit Open is paired with the Close after Fill and with the Close in Catch.
            con.Open()
            da = New OleDbDataAdapter(strSql, con)
            ' Parameters are added in placeholder order because OleDb binds them by position.
            For Each selvalue As Object In periods
                da.SelectCommand.Parameters.AddWithValue("?", CStr(selvalue))
            Next
            ds.Clear()
            da.Fill(ds, "motevasethesabbestankaran")
            con.Close()
            ' The grid shows the transposed result in ascending period order.
            Dim transposedTable As DataTable = TransposeTBL(ds.Tables(0))
            motevasethesabbestankaran_grid.DataSource = transposedTable
            For j = 0 To motevasethesabbestankaran_grid.Columns.Count - 1
                motevasethesabbestankaran_grid.Columns(j).MinWidth = 150
                If j = 0 Then
                    motevasethesabbestankaran_grid.Columns(j).MinWidth = 220
                End If
                ' Column headers come from the first row's cell values.
                motevasethesabbestankaran_grid.Columns(j).HeaderText = motevasethesabbestankaran_grid.Rows(0).Cells(j).Value.ToString
            Next
            ' The old binding is cleared before the descending view is bound.
            motevasethesabbestankaran_chart.DataSource = Nothing
            motevasethesabbestankaran_chart.Series.ClearDataBoundState()
            Dim dv As DataView = New DataView(ds.Tables(0))
            ' Descending sort for the chart only; the grid keeps the SQL's ascending order.
            dv.Sort = "financial_period DESC"
            motevasethesabbestankaran_chart.ChartTitle.TextBlock.Text = "متوسط حساب بستانکاران " + motevasethesabbestankaran_comp.Text
            motevasethesabbestankaran_chart.DataManager.DataSource = dv
            motevasethesabbestankaran_chart.DataManager.LabelsColumn = "financial_period"
            motevasethesabbestankaran_chart.Series(0).Name = "motefareghe_motevasete_hesabe_bestankaran"
            motevasethesabbestankaran_chart.PlotArea.XAxis.DataLabelsColumn = "financial_period"
            motevasethesabbestankaran_chart.PlotArea.XAxis.Appearance.LabelAppearance.RotationAngle = 300
            motevasethesabbestankaran_chart.PlotArea.YAxis.Visible = Telerik.Charting.Styles.ChartAxisVisibility.True
            motevasethesabbestankaran_chart.PlotArea.YAxis2.Visible = Telerik.Charting.Styles.ChartAxisVisibility.False
            motevasethesabbestankaran_chart.PlotArea.Appearance.Dimensions.Margins.Bottom = Telerik.Charting.Styles.Unit.Percentage(20)
            motevasethesabbestankaran_chart.PlotArea.Appearance.Dimensions.Margins.Left = Telerik.Charting.Styles.Unit.Percentage(20)
            ' The series exists only after DataBind, so the label and width settings follow it.
            motevasethesabbestankaran_chart.DataBind()
            motevasethesabbestankaran_chart.Series(0).Appearance.ShowLabels = True
            motevasethesabbestankaran_chart.Series(0).Appearance.LabelAppearance.Visible = True
            ' Under six points gives 15 percent bars, otherwise 0.
            If motevasethesabbestankaran_chart.Series(0).Items.Count < 6 Then
                motevasethesabbestankaran_chart.Series(0).Appearance.BarWidthPercent = 15
            Else
                motevasethesabbestankaran_chart.Series(0).Appearance.BarWidthPercent = 0
            End If
            chart_line_setting(motevasethesabbestankaran_chart)
            motevasethesabbestankaran_chart.Update()

        Catch ex As Exception
            ' Closing the connection lets a later fetch open it again, then a generic error box is
            ' shown and the method name is logged.
            con.Close()
            RadMessageBox.Show(Me, "خطایی رخ داده لطفا دوباره امتحان کنید", "خطا", MessageBoxButtons.OK, Telerik.WinControls.RadMessageIcon.Error)
            Logwrite("err: Please See fetch_nesbat_motevasethesabbestankaran Sub")
        End Try
    End Sub
    ''' <summary>
    ''' The colour button restyles this chart without refetching.
    ''' </summary>
    Private Sub motevasethesabbestankaran_btn_color_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles motevasethesabbestankaran_btn_color.Click
        chart_color(motevasethesabbestankaran_chart)
    End Sub
    ''' <summary>
    ''' Type buttons reuse the shared helpers with this page's chart.
    ''' </summary>
    Private Sub motevasethesabbestankaran_btn_pie_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles motevasethesabbestankaran_btn_pie.Click
        chart_type_pie(motevasethesabbestankaran_chart)
    End Sub
    Private Sub motevasethesabbestankaran_btn_line_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles motevasethesabbestankaran_btn_line.Click
        chart_type_line(motevasethesabbestankaran_chart)
    End Sub
    Private Sub motevasethesabbestankaran_btn_bar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles motevasethesabbestankaran_btn_bar.Click
        chart_type_bar(motevasethesabbestankaran_chart)
    End Sub
    Private Sub motevasethesabbestankaran_comp_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As Telerik.WinControls.UI.Data.PositionChangedEventArgs) Handles motevasethesabbestankaran_comp.SelectedIndexChanged
        ' Refetch only while this ratio's page, matched by exact caption, is in front.
        If pages.SelectedPage.Text = "متوسط حساب بستانکاران" Then
            fetch_nesbat_motevasethesabbestankaran()
        End If
    End Sub
    ''' <summary>
    ''' Chart export for this page.
    ''' </summary>
    Private Sub motevasethesabbestankaran_btn_chart_exp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles motevasethesabbestankaran_btn_chart_exp.Click
        export_chart(motevasethesabbestankaran_chart)
    End Sub
    ''' <summary>
    ''' Excel export with this page's grid and title, following the same thread handoff through
    ''' ExportParamObj.
    ''' </summary>
    Private Sub motevasethesabbestankaran_btn_excel_exp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles motevasethesabbestankaran_btn_excel_exp.Click
        Try
            Dim saveDialog As New SaveFileDialog()
            saveDialog.Filter = "Excel (*.xls)|*.xls"
            Dim DR As DialogResult = saveDialog.ShowDialog(Me)
            If DR = System.Windows.Forms.DialogResult.OK Then
                export_progress.Text = "Exporting to Excel..."
                export_progress.Value1 = 0
                export_progress.Visible = True
                motevasethesabbestankaran_grid.Font = New Font("B Nazanin", 12, FontStyle.Regular)
                For i = 0 To motevasethesabbestankaran_grid.Columns.Count - 1
                    motevasethesabbestankaran_grid.MasterTemplate.Columns(i).TextAlignment = ContentAlignment.MiddleRight
                Next

                Dim exportThread As New Thread(AddressOf RunExportToExcelML)
                ' The shared parameter object is overwritten here before the thread starts.
                ExportParamObj.path = saveDialog.FileName
                ExportParamObj.title = "متوسط حساب بستانکاران " + motevasethesabbestankaran_comp.Text
                ExportParamObj.grid = motevasethesabbestankaran_grid
                ExportParamObj.progress = export_progress
                exportThread.Start(ExportParamObj)
            End If
        Catch
            Logwrite("err: Please See motevasethesabbestankaran_btn_excel_exp_Click Sub")
        End Try
    End Sub
    ''' <summary>
    ''' Formula lookup by this page's key.
    ''' </summary>
    Private Sub motevasethesabbestankaran_lb_formula_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles motevasethesabbestankaran_lb_formula.Click
        Get_formula("motevasethesabbestankaran")
    End Sub
    ''' <summary>
    ''' Axis direction toggle for this page's chart.
    ''' </summary>
    Private Sub motevasethesabbestankaran_btn_align_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles motevasethesabbestankaran_btn_align.Click
        RTL_LTR_Axis(motevasethesabbestankaran_chart)
    End Sub
#End Region

#End Region
#End Region

End Class
