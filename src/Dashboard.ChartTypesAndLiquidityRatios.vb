' Loads one financial ratio per tab from the nesbat_mali table for the current company and shows
' it both as a transposed grid and as a bound RadChart, with each tab's buttons wired to shared
' chart helpers. Each fetch routine builds an OR filter of positional parameters from the header
' cells of nesbathagrid whose Tag is True. It runs the query through the shared con connection and
' strSql field, then gives the result to TransposeTBL for the grid and to a descending DataView
' for the chart. The chart_ helpers act only on Series(0) of the chart they are given. Excel
' export fills the shared ExportParamObj and runs RunExportToExcelML on a new thread.
Imports Telerik.WinControls
Imports Telerik.WinControls.UI
Imports Telerik.Charting
Imports System.Threading

Partial Public Class Dashboard
    Inherits Telerik.WinControls.UI.RadForm

    ''' <summary>
    ''' Asks for a colour with the basic palette shown, then sets it as the series main colour and
    ''' sets the second fill colour to whatever GetSecondColor derives from it. Any failure is only
    ''' logged, and the chart keeps its old colours.
    ''' </summary>
    Private Sub chart_color(ByVal chart As RadChart)
        Try
            color_picker.ColorDialogForm.ShowBasicColors = True
            ' A cancelled dialog leaves the chart's colours as they are.
            If color_picker.ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub
            chart.Series(0).Appearance.FillStyle.MainColor = color_picker.SelectedColor
            chart.Series(0).Appearance.FillStyle.SecondColor = GetSecondColor(color_picker.SelectedColor)
            chart.UpdateGraphics()
        Catch
            Logwrite("err: Please See chart_color Sub")
        End Try
    End Sub
    ''' <summary>
    ''' Switches to Pie only when no item of Series(0) has a negative YValue. For example, values
    ''' 1.2 and -0.3 stop the scan at the second item and show the warning, leaving the chart type
    ''' unchanged. An empty series passes the check and becomes a pie.
    ''' </summary>
    Private Sub chart_type_pie(ByVal chart As RadChart)
        Try
            Dim is_positive As Boolean = True
            For Each item As ChartSeriesItem In chart.Series(0).Items
                If item.YValue < 0 Then
                    is_positive = False
                    ' One negative value is enough to refuse the pie, so the scan stops at the
                    ' first one.
                    Exit For
                End If
            Next
            If is_positive Then
                chart.DefaultType = ChartSeriesType.Pie
                chart.Series(0).Appearance.ShowLabels = True
                chart.Series(0).Appearance.LabelAppearance.Visible = True
                chart.Series(0).Appearance.ShowLabelConnectors = True
            Else
                RadMessageBox.Show(Me, "کران پایین بازه از صفر کوچکتر است. رسم این نمودار برای این بازه امکان پذیر نیست", "پیام", MessageBoxButtons.OK, RadMessageIcon.Exclamation)
            End If
        Catch
            Logwrite("err: Please See chart_type_pie Sub")
        End Try
    End Sub
    ''' <summary>
    ''' Line mode hides the value labels that the fetch routines and pie mode turn on. Point marks
    ''' are not touched here; chart_line_setting sets them after each load.
    ''' </summary>
    Private Sub chart_type_line(ByVal chart As RadChart)
        Try
            chart.DefaultType = ChartSeriesType.Line
            chart.Series(0).Appearance.ShowLabels = False
            chart.Series(0).Appearance.LabelAppearance.Visible = False
        Catch
            Logwrite("err: Please See chart_type_line Sub")
        End Try
    End Sub
    ''' <summary>
    ''' Makes point marks hollow with a 2-pixel grey border. The fetch routines call this after
    ''' every DataBind, so the marks show again whenever the chart is reloaded.
    ''' </summary>
    Private Sub chart_line_setting(ByVal chart As RadChart)
        Try
            chart.Series(0).Appearance.PointMark.FillStyle.MainColor = Color.Transparent
            chart.Series(0).Appearance.PointMark.Border.Width = 2
            chart.Series(0).Appearance.PointMark.Border.Color = Color.Gray
            chart.Series(0).Appearance.PointMark.Border.Visible = True
            chart.Series(0).Appearance.PointMark.Visible = True
        Catch
            Logwrite("err: Please See chart_line_setting Sub")
        End Try
    End Sub
    ''' <summary>
    ''' Bar width depends on the item count: 4 periods give BarWidthPercent 15, while 6 or more give
    ''' 0. This is the same threshold the fetch routines apply after binding.
    ''' </summary>
    Private Sub chart_type_bar(ByVal chart As RadChart)
        Try
            chart.DefaultType = ChartSeriesType.Bar
            chart.Series(0).Appearance.ShowLabels = False
            chart.Series(0).Appearance.LabelAppearance.Visible = False
            If chart.Series(0).Items.Count < 6 Then
                chart.Series(0).Appearance.BarWidthPercent = 15
            Else
                chart.Series(0).Appearance.BarWidthPercent = 0
            End If
        Catch
            Logwrite("err: Please See chart_type_bar Sub")
        End Try
    End Sub
    ''' <summary>
    ''' Reloads the nesbatjari tab: it queries naghdinegi_nesbat_jari for Company_ID, limited to the
    ''' periods selected in nesbathagrid, then rebuilds nesbatjari_grid and nesbatjari_chart from
    ''' the same DataSet. Any exception closes con, shows an error box and writes a log line.
    ''' </summary>
    Private Sub fetch_nesbat_jari()
        Dim ds As DataSet = New DataSet
        Dim da As OleDb.OleDbDataAdapter = New OleDb.OleDbDataAdapter
        Try
            Dim col As Integer
            Dim periodFilter As String = Nothing
            Dim transposedTable As DataTable
            Dim periods As New List(Of String)

            'make a filter for SQL statment 
            For col = 0 To nesbathagrid.Columns.Count - 1
                ' A header cell in row 0 of nesbathagrid marks a selected period when its Tag is
                ' True; the cell's Value holds the period text passed as the parameter.
                If nesbathagrid.Rows(0).Cells(col).Tag = True Then
                    ' Only the first selected period gets no OR. With two selected columns the
                    ' filter becomes " financial_period=? OR financial_period=?", and periods
                    ' holds the two values in the same column order.
                    If Not periodFilter = Nothing Then
                        periodFilter &= " OR financial_period=?"
                    Else
                        periodFilter &= " financial_period=?"
                    End If
                    periods.Add(Convert.ToString(nesbathagrid.Rows(0).Cells(col).Value))
                End If
            Next

            ' With nothing selected the filter stays Nothing, and every period for the company is
            ' returned.
            If periodFilter = Nothing Then
                strSql = "SELECT financial_period,naghdinegi_nesbat_jari FROM nesbat_mali" & _
                " WHERE company_id=" & Company_ID.ToString & _
                " order by financial_period"
            Else
                ' Company_ID is joined into the text, while the period values go in only as
                ' parameters bound to the ? placeholders.
                strSql = "SELECT financial_period,naghdinegi_nesbat_jari FROM nesbat_mali" & _
                " WHERE company_id=" & Company_ID.ToString & _
                " AND (" & periodFilter & " ) order by financial_period"
            End If
            'Open DataBase
            con.Open()
            ' OleDb binds ? placeholders by position, not by name, so the parameters must be added
            ' in the same order the filter was built.
            da = New OleDb.OleDbDataAdapter(strSql, con)
            For Each period As String In periods
                da.SelectCommand.Parameters.AddWithValue("?", period)
            Next
            ds.Clear()
            da.Fill(ds, "nesbatjari")
            ' The connection is closed as soon as the data is in memory; the Catch block closes it
            ' as well when a step fails.
            con.Close()
            'fill grid
            transposedTable = New DataTable
            ' The grid shows the table returned by TransposeTBL, not the query table, while the
            ' chart below binds to the untransposed ds.Tables(0).
            transposedTable = TransposeTBL(ds.Tables(0))
            nesbatjari_grid.DataSource = transposedTable
            'set grid columns width and header caption
            For col = 0 To nesbatjari_grid.Columns.Count - 1
                ' Every column gets at least 150 pixels, and the first column is widened to 220.
                nesbatjari_grid.Columns(col).MinWidth = 150
                If col = 0 Then
                    nesbatjari_grid.Columns(col).MinWidth = 220
                End If
                ' Column captions come from the first row of the transposed table. If that table
                ' has no rows, this throws, and the Catch block reports the error.
                nesbatjari_grid.Columns(col).HeaderText = nesbatjari_grid.Rows(0).Cells(col).Value.ToString
            Next
            'chart draw
            nesbatjari_chart.DataSource = Nothing
            nesbatjari_chart.Series.ClearDataBoundState()
            Dim dv As DataView = New DataView(ds.Tables(0))
            ' The chart lists periods newest first, while the grid keeps the ascending order from
            ' the SQL.
            dv.Sort = "financial_period DESC"
            ' The title is a fixed caption followed by the current text of nesbatjari_comp.
            nesbatjari_chart.ChartTitle.TextBlock.Text = "نسبت جاری " & nesbatjari_comp.Text
            nesbatjari_chart.DataManager.DataSource = dv
            nesbatjari_chart.DataManager.LabelsColumn = "financial_period"
            nesbatjari_chart.Series(0).Name = "naghdinegi_nesbat_jari"
            nesbatjari_chart.PlotArea.XAxis.DataLabelsColumn = "financial_period"
            ' X-axis period labels are drawn rotated to 300 degrees.
            nesbatjari_chart.PlotArea.XAxis.Appearance.LabelAppearance.RotationAngle = 300
            nesbatjari_chart.PlotArea.YAxis.Visible = Telerik.Charting.Styles.ChartAxisVisibility.True
            nesbatjari_chart.PlotArea.YAxis2.Visible = Telerik.Charting.Styles.ChartAxisVisibility.False
            ' Reserves 20% of the plot area at the bottom and on the left for the axis labels.
            nesbatjari_chart.PlotArea.Appearance.Dimensions.Margins.Bottom = Telerik.Charting.Styles.Unit.Percentage(20)
            nesbatjari_chart.PlotArea.Appearance.Dimensions.Margins.Left = Telerik.Charting.Styles.Unit.Percentage(20)
            ' Series items exist only after DataBind, so the label settings and the Items.Count
            ' test must come after it.
            nesbatjari_chart.DataBind()
            nesbatjari_chart.Series(0).Appearance.ShowLabels = True
            nesbatjari_chart.Series(0).Appearance.LabelAppearance.Visible = True
            ' Same width rule as chart_type_bar, so a freshly loaded chart matches what the Bar
            ' button would give.
            If nesbatjari_chart.Series(0).Items.Count < 6 Then
                nesbatjari_chart.Series(0).Appearance.BarWidthPercent = 15
            Else
                nesbatjari_chart.Series(0).Appearance.BarWidthPercent = 0
            End If

            chart_line_setting(nesbatjari_chart)
            nesbatjari_chart.Update()
        Catch
            ' Closes con even if the failure came before it was opened or after it was closed.
            con.Close()
            RadMessageBox.Show(Me, "خطایی رخ داده لطفا دوباره امتحان کنید", "خطا", MessageBoxButtons.OK, RadMessageIcon.Error)
            Logwrite("err: Please See fetch_nesbat_jari Sub")
        End Try
    End Sub
    ''' <summary>
    ''' The colour, pie, line and bar buttons pass this tab's chart to the shared helpers; the
    ''' nesbatani tab does the same with its own chart.
    ''' </summary>
    Private Sub nesbatjari_btn_color_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nesbatjari_btn_color.Click
        chart_color(nesbatjari_chart)
    End Sub
    Private Sub nesbatjari_btn_pie_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nesbatjari_btn_pie.Click
        chart_type_pie(nesbatjari_chart)
    End Sub
    Private Sub nesbatjari_btn_line_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nesbatjari_btn_line.Click
        chart_type_line(nesbatjari_chart)
    End Sub
    Private Sub nesbatjari_btn_bar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nesbatjari_btn_bar.Click
        chart_type_bar(nesbatjari_chart)
    End Sub
    ''' <summary>
    ''' A selection change reloads data only while this tab is the selected page, matched by the
    ''' page's text.
    ''' </summary>
    Private Sub nesbatjari_comp_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As Telerik.WinControls.UI.Data.PositionChangedEventArgs) Handles nesbatjari_comp.SelectedIndexChanged
        If pages.SelectedPage.Text = "نسبت جاری" Then
            fetch_nesbat_jari()
        End If
    End Sub
    Private Sub nesbatjari_btn_chart_exp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nesbatjari_btn_chart_exp.Click
        export_chart(nesbatjari_chart)
    End Sub
    Private Sub nesbatjari_btn_excel_exp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nesbatjari_btn_excel_exp.Click
        ' Export first lets the user pick a .xls path; cancelling does nothing.
        Try
            Dim saveDialog As New SaveFileDialog
            saveDialog.Filter = "Excel (*.xls)|*.xls"
            If saveDialog.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                export_progress.Text = "Exporting to Excel..."
                export_progress.Value1 = 0
                export_progress.Visible = True
                ' The font and right alignment are set on the live grid, so they change the
                ' on-screen grid as well as the exported file.
                nesbatjari_grid.Font = New Font("B Nazanin", 12, System.Drawing.FontStyle.Regular)
                For col As Integer = 0 To nesbatjari_grid.Columns.Count - 1
                    nesbatjari_grid.MasterTemplate.Columns(col).TextAlignment = ContentAlignment.MiddleRight
                Next
                ' The export runs on a separate thread, with the progress bar already visible at 0
                ' before the thread starts.
                Dim exportThread As New Thread(AddressOf RunExportToExcelML)
                ' ExportParamObj carries the file path, title, grid and progress bar to
                ' RunExportToExcelML.
                ExportParamObj.path = saveDialog.FileName
                ExportParamObj.title = "نسبت جاری " & nesbatjari_comp.Text
                ExportParamObj.grid = nesbatjari_grid
                ExportParamObj.progress = export_progress
                ' ExportParamObj is a form-level object, so its fields are overwritten with this
                ' tab's path, title and grid each time.
                exportThread.Start(ExportParamObj)
            End If
        Catch
            Logwrite("err: Please See nesbatjari_btn_excel_exp_Click Sub")
        End Try
    End Sub
    ''' <summary>
    ''' The key "nesbatjari" selects which formula Get_formula shows.
    ''' </summary>
    Private Sub nesbatjari_lb_formula_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nesbatjari_lb_formula.Click
        Get_formula("nesbatjari")
    End Sub
    ''' <summary>
    ''' RTL_LTR_Axis is handed this tab's chart to change its axis direction.
    ''' </summary>
    Private Sub nesbatjari_btn_align_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nesbatjari_btn_align.Click
        RTL_LTR_Axis(nesbatjari_chart)
    End Sub
    ''' <summary>
    ''' Mirrors fetch_nesbat_jari for the nesbatani tab, reading naghdinegi_nesbat_sarie_ani
    ''' instead. It reads period selection from the same nesbathagrid header cells, so both tabs
    ''' query the same set of periods.
    ''' </summary>
    Private Sub fetch_nesbat_ani()
        Dim ds As DataSet = New DataSet
        Dim da As OleDb.OleDbDataAdapter = New OleDb.OleDbDataAdapter
        Try
            Dim col As Integer
            Dim periodFilter As String = Nothing
            Dim transposedTable As DataTable
            Dim periods As New List(Of String)
            'make a filter for SQL statment 
            For col = 0 To nesbathagrid.Columns.Count - 1
                ' Only header cells whose Tag is True add a placeholder and a period value.
                If nesbathagrid.Rows(0).Cells(col).Tag = True Then
                    If Not periodFilter = Nothing Then
                        periodFilter &= " OR financial_period=?"
                    Else
                        periodFilter &= " financial_period=?"
                    End If
                    periods.Add(Convert.ToString(nesbathagrid.Rows(0).Cells(col).Value))
                End If
            Next
            ' A Nothing filter means no column was selected, and the query returns every period of
            ' the company.
            If periodFilter = Nothing Then
                strSql = "SELECT financial_period,naghdinegi_nesbat_sarie_ani FROM nesbat_mali" & _
                " WHERE company_id=" & Company_ID.ToString & _
                " order by financial_period"
            Else
                strSql = "SELECT financial_period,naghdinegi_nesbat_sarie_ani FROM nesbat_mali" & _
                " WHERE company_id=" & Company_ID.ToString & _
                " AND (" & periodFilter & " ) order by financial_period"
            End If
            'Open DataBase
            con.Open()
            da = New OleDb.OleDbDataAdapter(strSql, con)
            For Each period As String In periods
                ' Values are added in the order the placeholders were written, which is the order
                ' OleDb binds them.
                da.SelectCommand.Parameters.AddWithValue("?", period)
            Next
            ds.Clear()
            da.Fill(ds, "nesbatani")
            con.Close()
            'fill grid
            transposedTable = New DataTable
            ' The grid binds to the transposed copy, while the chart later uses a view over the
            ' original table.
            transposedTable = TransposeTBL(ds.Tables(0))
            nesbatani_grid.DataSource = transposedTable
            'set grid columns width and header caption
            For col = 0 To nesbatani_grid.Columns.Count - 1
                nesbatani_grid.Columns(col).MinWidth = 150
                If col = 0 Then
                    nesbatani_grid.Columns(col).MinWidth = 220
                End If
                ' Captions come from the first transposed row; an empty result throws here and
                ' falls into the Catch block.
                nesbatani_grid.Columns(col).HeaderText = nesbatani_grid.Rows(0).Cells(col).Value.ToString
            Next
            'chart draw
            nesbatani_chart.DataSource = Nothing
            ' The old binding is cleared before rebinding so no stale series items stay on the
            ' chart.
            nesbatani_chart.Series.ClearDataBoundState()
            Dim dv As DataView = New DataView(ds.Tables(0))
            ' Descending period order applies to the chart only; the grid stays in SQL order.
            dv.Sort = "financial_period DESC"
            nesbatani_chart.ChartTitle.TextBlock.Text = "نسبت آنی " & nesbatani_comp.Text
            nesbatani_chart.DataManager.DataSource = dv
            nesbatani_chart.DataManager.LabelsColumn = "financial_period"
            nesbatani_chart.Series(0).Name = "naghdinegi_nesbat_sarie_ani"
            nesbatani_chart.PlotArea.XAxis.DataLabelsColumn = "financial_period"
            nesbatani_chart.PlotArea.XAxis.Appearance.LabelAppearance.RotationAngle = 300
            nesbatani_chart.PlotArea.YAxis.Visible = Telerik.Charting.Styles.ChartAxisVisibility.True
            nesbatani_chart.PlotArea.YAxis2.Visible = Telerik.Charting.Styles.ChartAxisVisibility.False
            nesbatani_chart.PlotArea.Appearance.Dimensions.Margins.Bottom = Telerik.Charting.Styles.Unit.Percentage(20)
            nesbatani_chart.PlotArea.Appearance.Dimensions.Margins.Left = Telerik.Charting.Styles.Unit.Percentage(20)
            ' Binding has to happen before Items.Count is read for the bar width.
            nesbatani_chart.DataBind()
            nesbatani_chart.Series(0).Appearance.ShowLabels = True
            nesbatani_chart.Series(0).Appearance.LabelAppearance.Visible = True
            ' Fewer than 6 periods give width 15, otherwise 0, the same as chart_type_bar.
            If nesbatani_chart.Series(0).Items.Count < 6 Then
                nesbatani_chart.Series(0).Appearance.BarWidthPercent = 15
            Else
                nesbatani_chart.Series(0).Appearance.BarWidthPercent = 0
            End If

            ' Point marks are set again because the chart was just rebound.
            chart_line_setting(nesbatani_chart)
            nesbatani_chart.Update()
        Catch
            ' The connection is closed whatever step failed, and the user is asked to try again.
            con.Close()
            RadMessageBox.Show(Me, "خطایی رخ داده لطفا دوباره امتحان کنید", "خطا", MessageBoxButtons.OK, RadMessageIcon.Error)
            Logwrite("err: Please See fetch_nesbat_ani Sub")
        End Try
    End Sub
    ''' <summary>
    ''' The nesbatani buttons forward nesbatani_chart to the same shared helpers used by the
    ''' nesbatjari tab.
    ''' </summary>
    Private Sub nesbatani_btn_color_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nesbatani_btn_color.Click
        chart_color(nesbatani_chart)
    End Sub
    Private Sub nesbatani_btn_pie_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nesbatani_btn_pie.Click
        chart_type_pie(nesbatani_chart)
    End Sub
    Private Sub nesbatani_btn_line_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nesbatani_btn_line.Click
        chart_type_line(nesbatani_chart)
    End Sub
    Private Sub nesbatani_btn_bar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nesbatani_btn_bar.Click
        chart_type_bar(nesbatani_chart)
    End Sub
    ''' <summary>
    ''' Reloads only when the selected page's text matches this tab's caption, so changes on a
    ''' hidden tab do not run the query.
    ''' </summary>
    Private Sub nesbatani_comp_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As Telerik.WinControls.UI.Data.PositionChangedEventArgs) Handles nesbatani_comp.SelectedIndexChanged
        If pages.SelectedPage.Text = "نسبت آنی" Then
            fetch_nesbat_ani()
        End If
    End Sub
    Private Sub nesbatani_btn_chart_exp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nesbatani_btn_chart_exp.Click
        export_chart(nesbatani_chart)
    End Sub
    Private Sub nesbatani_btn_excel_exp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nesbatani_btn_excel_exp.Click
        Try
            Dim saveDialog As New SaveFileDialog
            saveDialog.Filter = "Excel (*.xls)|*.xls"
            If saveDialog.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                export_progress.Text = "Exporting to Excel..."
                export_progress.Value1 = 0
                export_progress.Visible = True
                ' Font and alignment changes apply to the visible grid before the export thread
                ' reads it.
                nesbatani_grid.Font = New Font("B Nazanin", 12, System.Drawing.FontStyle.Regular)
                For col As Integer = 0 To nesbatani_grid.Columns.Count - 1
                    nesbatani_grid.MasterTemplate.Columns(col).TextAlignment = ContentAlignment.MiddleRight
                Next
                ' The export thread receives the shared ExportParamObj, which now points at
                ' nesbatani_grid and this tab's title.
                Dim exportThread As New Thread(AddressOf RunExportToExcelML)
                ExportParamObj.path = saveDialog.FileName
                ExportParamObj.title = "نسبت آنی " & nesbatani_comp.Text
                ExportParamObj.grid = nesbatani_grid
                ExportParamObj.progress = export_progress
                exportThread.Start(ExportParamObj)
            End If
        Catch
            Logwrite("err: Please See nesbatani_btn_excel_exp_Click Sub")
        End Try
    End Sub
    Private Sub nesbatani_lb_formula_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nesbatani_lb_formula.Click
        ' Passes this tab's key to Get_formula.
        Get_formula("nesbatani")
    End Sub
    Private Sub nesbatani_btn_align_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nesbatani_btn_align.Click
        ' Changes the axis direction of the nesbatani chart only.
        RTL_LTR_Axis(nesbatani_chart)
    End Sub

End Class
