' Handlers and loaders for several ratio pages of the Dashboard form: bazdehsarmaye,
' darsadtaghirsood, bazdehsarmayedargardesh and bazdehdaraiesabet. Each fetch_nesbat_* routine
' reads the periods ticked in row 0 of nesbathagrid and queries one ratio column of nesbat_mali
' for the current Company_ID over the shared connection con. It then binds a transposed copy of
' the result to that page's grid, and a descending DataView of the raw result to that page's
' chart. The remaining handlers pass a page's own chart, grid or key to form-level helpers for
' chart type, colour, axis direction, image export, formula display and Excel export. The Excel
' handlers all fill the single ExportParamObj before starting a background thread on
' RunExportToExcelML.
Imports Telerik.WinControls
Imports Telerik.WinControls.UI
Imports Telerik.Charting
Imports Telerik.Charting.Styles
Imports System.Data.OleDb

Partial Public Class Dashboard
    Inherits RadForm

    ''' <summary>
    ''' Reloads only when the ROE tab is the page on show, so changing this combo while another tab
    ''' is active does not run a query; the data then depends on the combo's current company.
    ''' </summary>
    Private Sub bazdehsarmaye_comp_SelectedIndexChanged(ByVal sender As Object, ByVal e As Telerik.WinControls.UI.Data.PositionChangedEventArgs) Handles bazdehsarmaye_comp.SelectedIndexChanged
        If pages.SelectedPage.Text = "بازده سرمایه (ROE)" Then
            fetch_nesbat_bazdehsarmaye()
        End If
    End Sub
    ''' <summary>
    ''' Passes this page's chart to the shared export_chart helper; every page in this file has an
    ''' identical one-line handler.
    ''' </summary>
    Private Sub bazdehsarmaye_btn_chart_exp_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles bazdehsarmaye_btn_chart_exp.Click
        export_chart(bazdehsarmaye_chart)
    End Sub
    ''' <summary>
    ''' Starts an Excel export of the bazdehsarmaye grid; the darsadtaghirsood and
    ''' bazdehsarmayedargardesh handlers follow the same steps with their own grid, combo and title
    ''' prefix.
    ''' </summary>
    Private Sub bazdehsarmaye_btn_excel_exp_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles bazdehsarmaye_btn_excel_exp.Click
        Try
            Dim saveDialog As New SaveFileDialog
            ' The filter offers only the .xls type, so the chosen path normally ends in .xls
            ' before it reaches ExportParamObj.path.
            saveDialog.Filter = "Excel (*.xls)|*.xls"
            ' If the dialog is cancelled, nothing changes: the progress bar stays hidden and no
            ' thread starts.
            If saveDialog.ShowDialog(Me) = DialogResult.OK Then
                export_progress.Text = "Exporting to Excel..."
                export_progress.Value1 = 0
                export_progress.Visible = True
                ' The grid's font and right alignment are set on the UI thread before the worker
                ' starts, so the export reads the grid already in this state, and the grid keeps
                ' it after the export ends.
                bazdehsarmaye_grid.Font = New Font("B Nazanin", 12, FontStyle.Regular)
                For i As Integer = 0 To bazdehsarmaye_grid.Columns.Count - 1
                    bazdehsarmaye_grid.MasterTemplate.Columns(i).TextAlignment = ContentAlignment.MiddleRight
                Next
                ' The export runs on a separate thread so the form stays responsive;
                ' RunExportToExcelML receives ExportParamObj as its single Object argument through
                ' Start.
                Dim exportThread As New System.Threading.Thread(AddressOf RunExportToExcelML)
                ' ExportParamObj is one form-level object shared by all the export handlers, so
                ' every field must be assigned before Start below; the title combines the page
                ' caption with the selected company text.
                ExportParamObj.path = saveDialog.FileName
                ExportParamObj.title = "بازده سرمایه (ROE) " & bazdehsarmaye_comp.Text
                ExportParamObj.grid = bazdehsarmaye_grid
                ExportParamObj.progress = export_progress
                exportThread.Start(ExportParamObj)
            End If
        Catch ex As Exception
            Logwrite("err: Please See bazdehsarmaye_btn_excel_exp_Click Sub")
        End Try
    End Sub
    ''' <summary>
    ''' The key string passed to Get_formula matches this page's control prefix; the other pages
    ''' pass their own prefix the same way.
    ''' </summary>
    Private Sub bazdehsarmaye_lb_formula_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles bazdehsarmaye_lb_formula.Click
        Get_formula("bazdehsarmaye")
    End Sub
    ''' <summary>
    ''' Delegates axis direction switching for this chart to RTL_LTR_Axis.
    ''' </summary>
    Private Sub bazdehsarmaye_btn_align_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles bazdehsarmaye_btn_align.Click
        RTL_LTR_Axis(bazdehsarmaye_chart)
    End Sub

    'DarsadTaghirSood
    Private Sub fetch_nesbat_darsadtaghirsood()
        ' Loads the darsadtaghirsood values for the selected company and ticked periods into
        ' darsadtaghirsood_grid and darsadtaghirsood_chart; the two routines below repeat these
        ' steps with a different column, table name, title and controls.
        Dim ds As New DataSet
        Dim da As New OleDbDataAdapter
        Try
            ' periodFilter stays Nothing when no period is ticked, and that choice later selects
            ' the unfiltered query.
            Dim periodFilter As String = Nothing
            Dim periods As New List(Of String)
            ' Period selection lives in row 0 of nesbathagrid: each column whose cell Tag compares
            ' equal to True contributes one placeholder, and the cell's Value supplies the
            ' matching period.
            For j As Integer = 0 To nesbathagrid.Columns.Count - 1
                If nesbathagrid.Rows(0).Cells(j).Tag = True Then
                    ' Comparing a String with Nothing in VB treats Nothing as an empty string, so
                    ' only the first selected period gets no leading OR. With two periods
                    ' selected, periodFilter becomes " financial_period=? OR financial_period=?".
                    If periodFilter <> Nothing Then
                        periodFilter &= " OR financial_period=?"
                    Else
                        periodFilter &= " financial_period=?"
                    End If
                    ' Concatenating with an empty string turns a Nothing cell value into "" so the
                    ' list always holds strings, one per placeholder, in column order.
                    periods.Add(nesbathagrid.Rows(0).Cells(j).Value & "")
                End If
            Next
            ' With nothing ticked, every period stored for the company is returned, ordered
            ' ascending by financial_period.
            If periodFilter = Nothing Then
                strSql = "SELECT financial_period,soodavari_darsad_taghir_sood FROM nesbat_mali " & _
                        "WHERE company_id=" & Company_ID.ToString() & _
                        " order by financial_period"
            Else
                ' The OR chain is wrapped in parentheses so it is applied as a whole under the
                ' company condition, for example company_id=7 AND ( financial_period=? OR
                ' financial_period=? ).
                strSql = "SELECT financial_period,soodavari_darsad_taghir_sood FROM nesbat_mali " & _
                        "WHERE company_id=" & Company_ID.ToString() & _
                        " AND (" & periodFilter & " ) " & _
                        "order by financial_period"
            End If

            ' con is the form's shared connection; it is opened just for the fill and closed right
            ' after, and the Catch block closes it on any failure in between.
            con.Open()
            ' This adapter replaces the empty one created above, so its SelectCommand carries
            ' strSql and the parameters added next.
            da = New OleDbDataAdapter(strSql, con)
            For Each period As String In periods
                ' OLE DB placeholders are positional, and the "?" name is ignored. Values must be
                ' added in the same order as the markers in periodFilter, and their count must equal the
                ' number of markers.
                da.SelectCommand.Parameters.AddWithValue("?", period)
            Next
            ds.Clear()
            ' ds starts empty, so the named table filled here is the one read back as ds.Tables(0)
            ' below.
            da.Fill(ds, "darsadtaghirsood")
            con.Close()

            ' The grid shows TransposeTBL's result, while the chart below uses the untransposed
            ' table.
            Dim transposedTable As DataTable = TransposeTBL(ds.Tables(0))
            darsadtaghirsood_grid.DataSource = transposedTable
            'set grid and chart
            For col As Integer = 0 To darsadtaghirsood_grid.Columns.Count - 1
                ' Every column gets a minimum width of 150, and column 0 is widened to 220.
                darsadtaghirsood_grid.Columns(col).MinWidth = 150
                If col = 0 Then
                    darsadtaghirsood_grid.Columns(col).MinWidth = 220
                End If
                ' Headers come from the first grid row, so that row's values become the column
                ' captions; if the grid has no rows, Rows(0) throws and control passes to the
                ' Catch block.
                darsadtaghirsood_grid.Columns(col).HeaderText = darsadtaghirsood_grid.Rows(0).Cells(col).Value.ToString()
            Next
            ' Clearing the old source and data-bound state first keeps items from a previous
            ' company or period selection out of the new binding.
            darsadtaghirsood_chart.DataSource = Nothing
            darsadtaghirsood_chart.Series.ClearDataBoundState()

            Dim DV As System.Data.DataView = New System.Data.DataView(ds.Tables(0))
            ' The chart view is sorted descending while the SQL orders ascending, so periods 1398,
            ' 1399 and 1400 appear in the grid in that order but feed the chart as 1400, 1399,
            ' 1398.
            DV.Sort = "financial_period DESC"

            darsadtaghirsood_chart.ChartTitle.TextBlock.Text = "درصد تغییر سود " & darsadtaghirsood_comp.Text
            darsadtaghirsood_chart.DataManager.DataSource = DV
            ' financial_period supplies both the item labels and, below, the X-axis labels, and
            ' the series is named after the ratio column it plots.
            darsadtaghirsood_chart.DataManager.LabelsColumn = "financial_period"
            darsadtaghirsood_chart.Series(0).Name = "soodavari_darsad_taghir_sood"
            darsadtaghirsood_chart.PlotArea.XAxis.DataLabelsColumn = "financial_period"
            ' X-axis labels are rotated by 300 degrees.
            darsadtaghirsood_chart.PlotArea.XAxis.Appearance.LabelAppearance.RotationAngle = 300
            ' The primary Y axis is hidden and YAxis2 is shown, so values are read from the
            ' secondary axis.
            darsadtaghirsood_chart.PlotArea.YAxis.Visible = ChartAxisVisibility.[False]
            darsadtaghirsood_chart.PlotArea.YAxis2.Visible = ChartAxisVisibility.[True]
            darsadtaghirsood_chart.PlotArea.Appearance.Dimensions.Margins.Bottom = Unit.Percentage(20)
            darsadtaghirsood_chart.PlotArea.Appearance.Dimensions.Margins.Left = Unit.Percentage(20)
            ' DataBind has to run after the DataManager and axis settings above, and the Series(0)
            ' label and width settings below work on the items it creates.
            darsadtaghirsood_chart.DataBind()


            darsadtaghirsood_chart.Series(0).Appearance.ShowLabels = True
            darsadtaghirsood_chart.Series(0).Appearance.LabelAppearance.Visible = True
            ' Bar width depends on the number of bound items: 4 periods give a BarWidthPercent of
            ' 15, while 6 or more set it to zero.
            If darsadtaghirsood_chart.Series(0).Items.Count < 6 Then
                darsadtaghirsood_chart.Series(0).Appearance.BarWidthPercent = New Decimal(15)
            Else
                darsadtaghirsood_chart.Series(0).Appearance.BarWidthPercent = Decimal.Zero
            End If

            ' chart_line_setting runs after binding and the series appearance settings, and Update
            ' then redraws the chart.
            chart_line_setting(darsadtaghirsood_chart)
            darsadtaghirsood_chart.Update()
        Catch
            con.Close()
            RadMessageBox.Show(Me, "خطایی رخ داده لطفا دوباره امتحان کنید", "خطا", MessageBoxButtons.OK, RadMessageIcon.Error)
            Logwrite("err: Please See fetch_nesbat_darsadtaghirsood Sub")
        End Try
    End Sub
    ''' <summary>
    ''' The colour, pie, line and bar buttons each hand this page's chart to the matching shared
    ''' helper without reloading data.
    ''' </summary>
    Private Sub darsadtaghirsood_btn_color_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles darsadtaghirsood_btn_color.Click
        chart_color(darsadtaghirsood_chart)
    End Sub
    Private Sub darsadtaghirsood_btn_pie_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles darsadtaghirsood_btn_pie.Click
        chart_type_pie(darsadtaghirsood_chart)
    End Sub
    Private Sub darsadtaghirsood_btn_line_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles darsadtaghirsood_btn_line.Click
        chart_type_line(darsadtaghirsood_chart)
    End Sub
    Private Sub darsadtaghirsood_btn_bar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles darsadtaghirsood_btn_bar.Click
        chart_type_bar(darsadtaghirsood_chart)
    End Sub
    Private Sub darsadtaghirsood_comp_SelectedIndexChanged(ByVal sender As Object, ByVal e As Telerik.WinControls.UI.Data.PositionChangedEventArgs) Handles darsadtaghirsood_comp.SelectedIndexChanged
        ' As with the ROE combo, a reload happens only while the darsadtaghirsood tab is selected.
        If pages.SelectedPage.Text = "درصد تغییر سود" Then
            fetch_nesbat_darsadtaghirsood()
        End If
    End Sub
    Private Sub darsadtaghirsood_btn_chart_exp_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles darsadtaghirsood_btn_chart_exp.Click
        export_chart(darsadtaghirsood_chart)
    End Sub
    ''' <summary>
    ''' Same export sequence as the ROE handler, for darsadtaghirsood_grid with its own title
    ''' prefix.
    ''' </summary>
    Private Sub darsadtaghirsood_btn_excel_exp_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles darsadtaghirsood_btn_excel_exp.Click
        Try
            Dim saveDialog As New SaveFileDialog
            saveDialog.Filter = "Excel (*.xls)|*.xls"
            If saveDialog.ShowDialog(Me) = DialogResult.OK Then
                export_progress.Text = "Exporting to Excel..."
                export_progress.Value1 = 0
                export_progress.Visible = True
                darsadtaghirsood_grid.Font = New Font("B Nazanin", 12, FontStyle.Regular)
                For i As Integer = 0 To darsadtaghirsood_grid.Columns.Count - 1
                    darsadtaghirsood_grid.MasterTemplate.Columns(i).TextAlignment = ContentAlignment.MiddleRight
                Next
                Dim exportThread As New System.Threading.Thread(AddressOf RunExportToExcelML)
                ExportParamObj.path = saveDialog.FileName
                ' The title combines the page caption with the combo's current text, read at the
                ' moment of the click.
                ExportParamObj.title = "درصد تغییر سود " & darsadtaghirsood_comp.Text
                ExportParamObj.grid = darsadtaghirsood_grid
                ExportParamObj.progress = export_progress
                exportThread.Start(ExportParamObj)
            End If
        Catch ex As Exception
            Logwrite("err: Please See darsadtaghirsood_btn_excel_exp_Click Sub")
        End Try
    End Sub
    ''' <summary>
    ''' Requests the formula for the darsadtaghirsood key.
    ''' </summary>
    Private Sub darsadtaghirsood_lb_formula_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles darsadtaghirsood_lb_formula.Click
        Get_formula("darsadtaghirsood")
    End Sub
    Private Sub darsadtaghirsood_btn_align_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles darsadtaghirsood_btn_align.Click
        RTL_LTR_Axis(darsadtaghirsood_chart)
    End Sub

    'BazdehSarmayeDarGardesh
    Private Sub fetch_nesbat_bazdehsarmayedargardesh()
        ' Loads the soodavari_bazdeh_sarmaye_dargardesh column into bazdehsarmayedargardesh_grid
        ' and bazdehsarmayedargardesh_chart, following the same steps as
        ' fetch_nesbat_darsadtaghirsood.
        Dim ds As New DataSet
        Dim da As New OleDbDataAdapter
        Try
            Dim periodFilter As String = Nothing
            Dim periods As New List(Of String)
            ' Period selection is read from the same row of nesbathagrid as the other pages, so
            ' ticking a period affects every ratio page's next load.
            For j As Integer = 0 To nesbathagrid.Columns.Count - 1
                If nesbathagrid.Rows(0).Cells(j).Tag = True Then
                    If periodFilter <> Nothing Then
                        periodFilter &= " OR financial_period=?"
                    Else
                        periodFilter &= " financial_period=?"
                    End If
                    periods.Add(nesbathagrid.Rows(0).Cells(j).Value & "")
                End If
            Next
            ' No ticked period means no period condition, and all of the company's rows are
            ' returned.
            If periodFilter = Nothing Then
                strSql = "SELECT financial_period,soodavari_bazdeh_sarmaye_dargardesh FROM nesbat_mali " & _
                        "WHERE company_id=" & Company_ID.ToString() & _
                        " order by financial_period"
            Else
                strSql = "SELECT financial_period,soodavari_bazdeh_sarmaye_dargardesh FROM nesbat_mali " & _
                        "WHERE company_id=" & Company_ID.ToString() & _
                        " AND (" & periodFilter & " ) " & _
                        "order by financial_period"
            End If

            ' The shared connection is opened only for the fill; the parameters are attached
            ' before Fill runs.
            con.Open()
            da = New OleDbDataAdapter(strSql, con)
            For Each period As String In periods
                ' Positional OLE DB parameters must follow the order and count of the "?" markers
                ' built into periodFilter.
                da.SelectCommand.Parameters.AddWithValue("?", period)
            Next
            ds.Clear()
            da.Fill(ds, "bazdehsarmayedargardesh")
            con.Close()

            ' The transposed table goes to the grid, and headers are then taken from its first row
            ' as on the other pages.
            Dim transposedTable As DataTable = TransposeTBL(ds.Tables(0))
            bazdehsarmayedargardesh_grid.DataSource = transposedTable
            'set grid and chart
            For col As Integer = 0 To bazdehsarmayedargardesh_grid.Columns.Count - 1
                bazdehsarmayedargardesh_grid.Columns(col).MinWidth = 150
                If col = 0 Then
                    bazdehsarmayedargardesh_grid.Columns(col).MinWidth = 220
                End If
                bazdehsarmayedargardesh_grid.Columns(col).HeaderText = bazdehsarmayedargardesh_grid.Rows(0).Cells(col).Value.ToString()
            Next
            ' The previous chart binding is cleared before the new view is attached.
            bazdehsarmayedargardesh_chart.DataSource = Nothing
            bazdehsarmayedargardesh_chart.Series.ClearDataBoundState()

            Dim DV As System.Data.DataView = New System.Data.DataView(ds.Tables(0))
            ' Descending order for the chart, ascending for the grid, as on the other pages.
            DV.Sort = "financial_period DESC"

            bazdehsarmayedargardesh_chart.ChartTitle.TextBlock.Text = "بازده سرمایه در گردش " & bazdehsarmayedargardesh_comp.Text
            bazdehsarmayedargardesh_chart.DataManager.DataSource = DV
            bazdehsarmayedargardesh_chart.DataManager.LabelsColumn = "financial_period"
            bazdehsarmayedargardesh_chart.Series(0).Name = "soodavari_bazdeh_sarmaye_dargardesh"
            bazdehsarmayedargardesh_chart.PlotArea.XAxis.DataLabelsColumn = "financial_period"
            bazdehsarmayedargardesh_chart.PlotArea.XAxis.Appearance.LabelAppearance.RotationAngle = 300
            bazdehsarmayedargardesh_chart.PlotArea.YAxis.Visible = ChartAxisVisibility.[False]
            bazdehsarmayedargardesh_chart.PlotArea.YAxis2.Visible = ChartAxisVisibility.[True]
            bazdehsarmayedargardesh_chart.PlotArea.Appearance.Dimensions.Margins.Bottom = Unit.Percentage(20)
            bazdehsarmayedargardesh_chart.PlotArea.Appearance.Dimensions.Margins.Left = Unit.Percentage(20)
            ' Binding happens after the title, labels, axes and margins are configured.
            bazdehsarmayedargardesh_chart.DataBind()

            bazdehsarmayedargardesh_chart.Series(0).Appearance.ShowLabels = True
            bazdehsarmayedargardesh_chart.Series(0).Appearance.LabelAppearance.Visible = True
            ' Fewer than 6 items give bars a width percent of 15; 6 or more set it to zero.
            If bazdehsarmayedargardesh_chart.Series(0).Items.Count < 6 Then
                bazdehsarmayedargardesh_chart.Series(0).Appearance.BarWidthPercent = New Decimal(15)
            Else
                bazdehsarmayedargardesh_chart.Series(0).Appearance.BarWidthPercent = Decimal.Zero
            End If

            chart_line_setting(bazdehsarmayedargardesh_chart)
            bazdehsarmayedargardesh_chart.Update()
        Catch
            ' On any failure the connection is closed, the user sees the error box and the routine
            ' name is logged.
            con.Close()
            RadMessageBox.Show(Me, "خطایی رخ داده لطفا دوباره امتحان کنید", "خطا", MessageBoxButtons.OK, RadMessageIcon.Error)
            Logwrite("err: Please See fetch_nesbat_bazdehsarmayedargardesh Sub")
        End Try
    End Sub
    ''' <summary>
    ''' Chart appearance buttons for this page; each passes bazdehsarmayedargardesh_chart to the
    ''' shared helper.
    ''' </summary>
    Private Sub bazdehsarmayedargardesh_btn_color_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles bazdehsarmayedargardesh_btn_color.Click
        chart_color(bazdehsarmayedargardesh_chart)
    End Sub
    Private Sub bazdehsarmayedargardesh_btn_pie_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles bazdehsarmayedargardesh_btn_pie.Click
        chart_type_pie(bazdehsarmayedargardesh_chart)
    End Sub
    Private Sub bazdehsarmayedargardesh_btn_line_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles bazdehsarmayedargardesh_btn_line.Click
        chart_type_line(bazdehsarmayedargardesh_chart)
    End Sub
    Private Sub bazdehsarmayedargardesh_btn_bar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles bazdehsarmayedargardesh_btn_bar.Click
        chart_type_bar(bazdehsarmayedargardesh_chart)
    End Sub
    Private Sub bazdehsarmayedargardesh_comp_SelectedIndexChanged(ByVal sender As Object, ByVal e As Telerik.WinControls.UI.Data.PositionChangedEventArgs) Handles bazdehsarmayedargardesh_comp.SelectedIndexChanged
        ' Reloads only while the bazdehsarmayedargardesh tab is the selected page.
        If pages.SelectedPage.Text = "بازده سرمایه در گردش" Then
            fetch_nesbat_bazdehsarmayedargardesh()
        End If
    End Sub
    Private Sub bazdehsarmayedargardesh_btn_chart_exp_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles bazdehsarmayedargardesh_btn_chart_exp.Click
        export_chart(bazdehsarmayedargardesh_chart)
    End Sub
    ''' <summary>
    ''' Excel export for bazdehsarmayedargardesh_grid, using the same shared ExportParamObj and
    ''' progress bar as the other pages.
    ''' </summary>
    Private Sub bazdehsarmayedargardesh_btn_excel_exp_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles bazdehsarmayedargardesh_btn_excel_exp.Click
        Try
            Dim saveDialog As New SaveFileDialog
            saveDialog.Filter = "Excel (*.xls)|*.xls"
            If saveDialog.ShowDialog(Me) = DialogResult.OK Then
                export_progress.Text = "Exporting to Excel..."
                export_progress.Value1 = 0
                export_progress.Visible = True
                bazdehsarmayedargardesh_grid.Font = New Font("B Nazanin", 12, FontStyle.Regular)
                For i As Integer = 0 To bazdehsarmayedargardesh_grid.Columns.Count - 1
                    bazdehsarmayedargardesh_grid.MasterTemplate.Columns(i).TextAlignment = ContentAlignment.MiddleRight
                Next
                Dim exportThread As New System.Threading.Thread(AddressOf RunExportToExcelML)
                ExportParamObj.path = saveDialog.FileName
                ' The exported title is this page's caption followed by the selected company text.
                ExportParamObj.title = "بازده سرمایه در گردش " & bazdehsarmayedargardesh_comp.Text
                ExportParamObj.grid = bazdehsarmayedargardesh_grid
                ExportParamObj.progress = export_progress
                exportThread.Start(ExportParamObj)
            End If
        Catch ex As Exception
            Logwrite("err: Please See bazdehsarmayedargardesh_btn_excel_exp_Click Sub")
        End Try
    End Sub
    ''' <summary>
    ''' Requests the formula for the bazdehsarmayedargardesh key.
    ''' </summary>
    Private Sub bazdehsarmayedargardesh_lb_formula_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles bazdehsarmayedargardesh_lb_formula.Click
        Get_formula("bazdehsarmayedargardesh")
    End Sub
    Private Sub bazdehsarmayedargardesh_btn_align_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles bazdehsarmayedargardesh_btn_align.Click
        RTL_LTR_Axis(bazdehsarmayedargardesh_chart)
    End Sub

    'BazdehDaraieSabet
    Private Sub fetch_nesbat_bazdehdaraiesabet()
        ' Loads the soodavari_bazdeh_daraie_sabet column into bazdehdaraiesabet_grid and
        ' bazdehdaraiesabet_chart, following the same steps as the routines above.
        Dim ds As New DataSet
        Dim da As New OleDbDataAdapter
        Try
            Dim periodFilter As String = Nothing
            Dim periods As New List(Of String)
            For j As Integer = 0 To nesbathagrid.Columns.Count - 1
                ' Each ticked period in row 0 of nesbathagrid adds one placeholder here and one
                ' value to periods, keeping the two counts equal.
                If nesbathagrid.Rows(0).Cells(j).Tag = True Then
                    If periodFilter <> Nothing Then
                        periodFilter &= " OR financial_period=?"
                    Else
                        periodFilter &= " financial_period=?"
                    End If
                    periods.Add(nesbathagrid.Rows(0).Cells(j).Value & "")
                End If
            Next
            ' The unfiltered query is used when no period is ticked.
            If periodFilter = Nothing Then
                strSql = "SELECT financial_period,soodavari_bazdeh_daraie_sabet FROM nesbat_mali " & _
                        "WHERE company_id=" & Company_ID.ToString() & _
                        " order by financial_period"
            Else
                ' The parenthesised OR chain keeps the period condition inside the company
                ' condition.
                strSql = "SELECT financial_period,soodavari_bazdeh_daraie_sabet FROM nesbat_mali " & _
                        "WHERE company_id=" & Company_ID.ToString() & _
                        " AND (" & periodFilter & " ) " & _
                        "order by financial_period"
            End If

            ' The shared connection is opened only for this fill and closed right after it.
            con.Open()
            da = New OleDbDataAdapter(strSql, con)
            For Each period As String In periods
                ' Positional OLE DB parameters must follow the order and count of the "?" markers
                ' built into periodFilter.
                da.SelectCommand.Parameters.AddWithValue("?", period)
            Next
            ds.Clear()
            da.Fill(ds, "bazdehdaraiesabet")
            con.Close()

            ' The transposed table is bound to this page's grid.
            Dim transposedTable As DataTable = TransposeTBL(ds.Tables(0))
            bazdehdaraiesabet_grid.DataSource = transposedTable
            'set grid and chart
            For col As Integer = 0 To bazdehdaraiesabet_grid.Columns.Count - 1
                bazdehdaraiesabet_grid.Columns(col).MinWidth = 150
                If col = 0 Then
                    bazdehdaraiesabet_grid.Columns(col).MinWidth = 220
                End If
                ' Captions come from the grid's first row, so an empty result throws here and
                ' control passes to the Catch block.
                bazdehdaraiesabet_grid.Columns(col).HeaderText = bazdehdaraiesabet_grid.Rows(0).Cells(col).Value.ToString()
            Next
            bazdehdaraiesabet_chart.DataSource = Nothing
            bazdehdaraiesabet_chart.Series.ClearDataBoundState()

            Dim DV As System.Data.DataView = New System.Data.DataView(ds.Tables(0))
            ' The chart reads periods newest first from its own descending view.
            DV.Sort = "financial_period DESC"

            ' The chart title is the page caption followed by the company text from
            ' bazdehdaraiesabet_comp.
            bazdehdaraiesabet_chart.ChartTitle.TextBlock.Text = "بازده سرمایه ثابت " & bazdehdaraiesabet_comp.Text
            bazdehdaraiesabet_chart.DataManager.DataSource = DV
            bazdehdaraiesabet_chart.DataManager.LabelsColumn = "financial_period"
            bazdehdaraiesabet_chart.Series(0).Name = "soodavari_bazdeh_daraie_sabet"
            bazdehdaraiesabet_chart.PlotArea.XAxis.DataLabelsColumn = "financial_period"
            bazdehdaraiesabet_chart.PlotArea.XAxis.Appearance.LabelAppearance.RotationAngle = 300
            bazdehdaraiesabet_chart.PlotArea.YAxis.Visible = ChartAxisVisibility.[False]
            bazdehdaraiesabet_chart.PlotArea.YAxis2.Visible = ChartAxisVisibility.[True]
            bazdehdaraiesabet_chart.PlotArea.Appearance.Dimensions.Margins.Bottom = Unit.Percentage(20)
            bazdehdaraiesabet_chart.PlotArea.Appearance.Dimensions.Margins.Left = Unit.Percentage(20)
            ' Bound after the axis and margin setup, matching the order used on the other pages.
            bazdehdaraiesabet_chart.DataBind()


            bazdehdaraiesabet_chart.Series(0).Appearance.ShowLabels = True
            bazdehdaraiesabet_chart.Series(0).Appearance.LabelAppearance.Visible = True
            ' The same item-count rule as above: bar width percent 15 for up to 5 periods,
            ' otherwise zero.
            If bazdehdaraiesabet_chart.Series(0).Items.Count < 6 Then
                bazdehdaraiesabet_chart.Series(0).Appearance.BarWidthPercent = New Decimal(15)
            Else
                bazdehdaraiesabet_chart.Series(0).Appearance.BarWidthPercent = Decimal.Zero
            End If

            chart_line_setting(bazdehdaraiesabet_chart)
            bazdehdaraiesabet_chart.Update()
        Catch
            ' Closes the connection, alerts the user and logs this routine's name on any failure.
            con.Close()
            RadMessageBox.Show(Me, "خطایی رخ داده لطفا دوباره امتحان کنید", "خطا", MessageBoxButtons.OK, RadMessageIcon.Error)
            Logwrite("err: Please See fetch_nesbat_bazdehdaraiesabet Sub")
        End Try
    End Sub

End Class
