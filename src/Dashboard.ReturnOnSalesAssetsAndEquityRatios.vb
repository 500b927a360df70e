' Loads and charts three financial ratios from the nesbat_mali table for the current Company_ID,
' and also wires the buttons of a fourth ratio tab. Each fetch routine selects one ratio column
' for the periods whose header cells in the first row of nesbathagrid have a Tag of True. It shows
' the result transposed in its tab's grid and plots it, in descending period order, on that tab's
' chart. The routines share con, strSql and Company_ID. Excel export fills the shared
' ExportParamObj and hands it to RunExportToExcelML on a new thread. Style, export, formula and
' axis buttons pass their tab's chart or key to shared helpers.
Imports System.Data.OleDb
Imports System.Math
Imports Telerik.WinControls
Imports Telerik.WinControls.UI
Imports Telerik.WinControls.UI.Data
Imports System.IO
Imports System.Threading
Partial Public Class Dashboard
    Inherits RadForm

    ''' <summary>
    ''' Hands this tab's chart to the shared line-style helper; every style button in this file
    ''' follows this pattern with its own tab's chart.
    ''' </summary>
    Private Sub nesbatsoodekhales_btn_line_Click(sender As Object, e As EventArgs) Handles nesbatsoodekhales_btn_line.Click
        chart_type_line(nesbatsoodekhales_chart)
    End Sub

    Private Sub nesbatsoodekhales_btn_bar_Click(sender As Object, e As EventArgs) Handles nesbatsoodekhales_btn_bar.Click
        chart_type_bar(nesbatsoodekhales_chart)
    End Sub


    ''' <summary>
    ''' This event also fires while another page is shown. Checking the selected page's title keeps
    ''' a company change from reloading this tab until its page is active, so the caption must match
    ''' the page text exactly.
    ''' </summary>
    Private Sub nesbatsoodekhales_comp_SelectedIndexChanged(sender As Object, e As PositionChangedEventArgs) Handles nesbatsoodekhales_comp.SelectedIndexChanged
        If pages.SelectedPage.Text = "نسبت سود خالص (حاشیه فروش)" Then
            fetch_nesbat_nesbatsoodekhales()
        End If

    End Sub

    Private Sub nesbatsoodekhales_btn_chart_exp_Click(sender As Object, e As EventArgs) Handles nesbatsoodekhales_btn_chart_exp.Click
        export_chart(nesbatsoodekhales_chart)
    End Sub

    ''' <summary>
    ''' Everything up to Start runs on the UI thread, so the progress bar, font and alignment are
    ''' set before the worker reads them. Any exception is only logged and the user sees no message.
    ''' </summary>
    Private Sub nesbatsoodekhales_btn_excel_exp_Click(sender As Object, e As EventArgs) Handles nesbatsoodekhales_btn_excel_exp.Click
        Try
            Dim savedialog As New SaveFileDialog()
            savedialog.Filter = "Excel (*.xls)|*.xls"
            If (savedialog.ShowDialog(Me) = DialogResult.OK) Then
                export_progress.Text = "Exporting to Excel..."
                export_progress.Value1 = 0
                export_progress.Visible = True

                ' Font and right alignment are changed on the grid itself, not on a copy, so the
                ' change stays visible on screen after the export.
                nesbatsoodekhales_grid.Font = New Font("B Nazanin", 12, FontStyle.Regular)
                Dim i As Integer
                For i = 0 To nesbatsoodekhales_grid.Columns.Count - 1 Step 1
                    nesbatsoodekhales_grid.MasterTemplate.Columns(i).TextAlignment = ContentAlignment.MiddleRight
                Next i
                ' ExportParamObj is one shared object. Its path, title, grid and progress fields
                ' are filled just before Start, and the object itself is the thread argument.
                Dim exportThread As New Thread(New ParameterizedThreadStart(AddressOf RunExportToExcelML))
                ExportParamObj.path = savedialog.FileName
                ' The export title joins the ratio caption with the company name currently shown
                ' in the combo.
                ExportParamObj.title = "نسبت سود خالص (حاشیه فروش) " + nesbatsoodekhales_comp.Text
                ExportParamObj.grid = nesbatsoodekhales_grid
                ExportParamObj.progress = export_progress

                exportThread.Start(ExportParamObj)
            End If

        Catch
            Logwrite("err: Please See nesbatsoodekhales_btn_excel_exp_Click Sub")
        End Try
    End Sub

    ''' <summary>
    ''' The key passed to Get_formula is the same prefix this tab's control names use.
    ''' </summary>
    Private Sub nesbatsoodekhales_lb_formula_Click(sender As Object, e As EventArgs) Handles nesbatsoodekhales_lb_formula.Click
        Get_formula("nesbatsoodekhales")
    End Sub

    Private Sub nesbatsoodekhales_btn_align_Click(sender As Object, e As EventArgs) Handles nesbatsoodekhales_btn_align.Click
        RTL_LTR_Axis(nesbatsoodekhales_chart)
    End Sub


    ''' <summary>
    ''' Fills bazdehforoosh_grid and bazdehforoosh_chart with the soodavari_bazdeh_forush column of
    ''' nesbat_mali for Company_ID. The filter is rebuilt from nesbathagrid on each call, so the tab
    ''' follows the current period selection.
    ''' </summary>
    Private Sub fetch_nesbat_bazdehforoosh()

        Dim ds As New DataSet
        Dim da = New OleDbDataAdapter
        'convert grid to transpose datatable
        Try
            ' converting grid to data to bind
            Dim periodFilter As String = Nothing
            ' periods holds the selected values in the same order as the ? placeholders. OleDb
            ' binds parameters by position, so the two must stay in step.
            Dim periods As New List(Of String)
            For i = 0 To nesbathagrid.Columns.Count - 1 Step 1

                ' A period counts as selected when the Tag of its cell in the first row of
                ' nesbathagrid is True. The same cell's Value is the period text sent as a
                ' parameter.
                If nesbathagrid.Rows(0).Cells(i).Tag = True Then
                    ' VB compares a String with Nothing as an empty string, so the first selected
                    ' period takes the Else branch and later ones get an OR prefix. For example,
                    ' periods 1398 and 1399 give " financial_period=? OR financial_period=?" with
                    ' two parameters.
                    If periodFilter <> Nothing Then
                        periodFilter = periodFilter & " OR financial_period=?"
                    Else
                        periodFilter = periodFilter & " financial_period=?"
                    End If
                    periods.Add(Convert.ToString(nesbathagrid.Rows(0).Cells(i).Value))
                End If
            Next
            ' With no tagged cell the filter stays Nothing, and every period of the company is
            ' returned.
            If periodFilter = Nothing Then
                strSql = "SELECT financial_period,soodavari_bazdeh_forush FROM nesbat_mali WHERE company_id=" + Company_ID.ToString + " order by financial_period"

            Else

                ' The parentheses keep the OR chain inside the company_id condition, so only this
                ' company's rows match.
                strSql = "SELECT financial_period,soodavari_bazdeh_forush FROM nesbat_mali WHERE company_id=" + Company_ID.ToString + " AND (" + periodFilter + " ) order by financial_period"
            End If


            ' The connection is opened just before the adapter is built and closed right after
            ' Fill. The Catch closes it too, so a failed query does not leave con open for the
            ' next fetch.
            con.Open()
            da = New OleDbDataAdapter(strSql, con)
            For Each sel_period In periods
                ' One parameter is added per selected period, in list order; the "?" name plays no
                ' part in matching.
                da.SelectCommand.Parameters.AddWithValue("?", sel_period)
            Next
            ds.Clear()
            da.Fill(ds, "bazdehforoosh")
            con.Close()

            ' The grid gets the transposed table while the chart binds to the untransposed
            ' ds.Tables(0). Both show the same rows in different layouts.
            Dim transposedTable As DataTable = TransposeTBL(ds.Tables(0))
            bazdehforoosh_grid.DataSource = transposedTable

            ' Each column gets a minimum width of 150, and the first column is raised to 220.
            For i = 0 To bazdehforoosh_grid.Columns.Count - 1 Step 1
                bazdehforoosh_grid.Columns(i).MinWidth = 150
                If i = 0 Then
                    bazdehforoosh_grid.Columns(i).MinWidth = 220
                End If
                ' Header text is copied from the bound grid's first row, so this line throws if
                ' the grid has no rows, and the Catch then runs.
                bazdehforoosh_grid.Columns(i).HeaderText = bazdehforoosh_grid.Rows(0).Cells(i).Value.ToString
            Next

            ' Clearing DataSource and the bound state before rebinding drops the items of the
            ' previous company or period selection from the series.
            bazdehforoosh_chart.DataSource = Nothing
            bazdehforoosh_chart.Series.ClearDataBoundState()

            Dim data_view As New DataView(ds.Tables(0))
            ' The SQL orders periods ascending for the grid, and this view reverses that order for
            ' the chart only.
            data_view.Sort = "financial_period DESC"
            bazdehforoosh_chart.ChartTitle.TextBlock.Text = ("بازده فروش " + bazdehforoosh_comp.Text)
            bazdehforoosh_chart.DataManager.DataSource = data_view
            bazdehforoosh_chart.DataManager.LabelsColumn = "financial_period"

            bazdehforoosh_chart.Series(0).Name = "soodavari_bazdeh_forush"
            bazdehforoosh_chart.PlotArea.XAxis.DataLabelsColumn = "financial_period"
            ' A rotation of 300 degrees tilts the period labels on the X axis. The 20 percent
            ' bottom and left margins are set together with it.
            bazdehforoosh_chart.PlotArea.XAxis.Appearance.LabelAppearance.RotationAngle = 300.0F
            bazdehforoosh_chart.PlotArea.YAxis.Visible = Telerik.Charting.Styles.ChartAxisVisibility.[True]
            bazdehforoosh_chart.PlotArea.YAxis2.Visible = Telerik.Charting.Styles.ChartAxisVisibility.[False]
            bazdehforoosh_chart.PlotArea.Appearance.Dimensions.Margins.Bottom = Telerik.Charting.Styles.Unit.Percentage(20)
            bazdehforoosh_chart.PlotArea.Appearance.Dimensions.Margins.Left = Telerik.Charting.Styles.Unit.Percentage(20)
            ' Label settings and bar width come after DataBind because they act on the bound
            ' series, and Items.Count is only known once binding is done.
            bazdehforoosh_chart.DataBind()
            bazdehforoosh_chart.Series(0).Appearance.ShowLabels = True
            bazdehforoosh_chart.Series(0).Appearance.LabelAppearance.Visible = True
            ' Bar width follows the bound item count. For example, 4 periods give 15 percent,
            ' while 6 or more set it to 0.
            If bazdehforoosh_chart.Series(0).Items.Count < 6 Then
                bazdehforoosh_chart.Series(0).Appearance.BarWidthPercent = 15
            Else
                bazdehforoosh_chart.Series(0).Appearance.BarWidthPercent = 0
            End If
            ' chart_line_setting runs after the bar settings and before Update, so its changes are
            ' part of the same refresh.
            chart_line_setting(bazdehforoosh_chart)
            bazdehforoosh_chart.Update()

        Catch
            ' Any exception from the query, the transpose or the chart setup ends here. Closing an
            ' already closed OleDbConnection does nothing, and the log names this routine.
            con.Close()
            RadMessageBox.Show(Me, "خطایی رخ داده لطفا دوباره امتحان کنید", "خطا", Windows.Forms.MessageBoxButtons.OK, RadMessageIcon.Error)
            Logwrite("err: Please See fetch_nesbat_bazdehforoosh Sub")
        End Try

    End Sub

    ''' <summary>
    ''' Color and pie buttons, like line and bar, pass this tab's chart to the matching shared
    ''' helper.
    ''' </summary>
    Private Sub bazdehforoosh_btn_color_Click(sender As Object, e As EventArgs) Handles bazdehforoosh_btn_color.Click
        chart_color(bazdehforoosh_chart)

    End Sub

    Private Sub bazdehforoosh_btn_pie_Click(sender As Object, e As EventArgs) Handles bazdehforoosh_btn_pie.Click
        chart_type_pie(bazdehforoosh_chart)
    End Sub


    Private Sub bazdehforoosh_btn_line_Click(sender As Object, e As EventArgs) Handles bazdehforoosh_btn_line.Click
        chart_type_line(bazdehforoosh_chart)
    End Sub

    Private Sub bazdehforoosh_btn_bar_Click(sender As Object, e As EventArgs) Handles bazdehforoosh_btn_bar.Click
        chart_type_bar(bazdehforoosh_chart)
    End Sub

    ''' <summary>
    ''' Reloads only while the page captioned with this ratio's title is selected.
    ''' </summary>
    Private Sub bazdehforoosh_comp_SelectedIndexChanged(sender As Object, e As PositionChangedEventArgs) Handles bazdehforoosh_comp.SelectedIndexChanged
        If pages.SelectedPage.Text = "بازده فروش" Then
            fetch_nesbat_bazdehforoosh()
        End If
    End Sub

    Private Sub bazdehforoosh_btn_chart_exp_Click(sender As Object, e As EventArgs) Handles bazdehforoosh_btn_chart_exp.Click
        export_chart(bazdehforoosh_chart)
    End Sub

    ''' <summary>
    ''' Same export flow as nesbatsoodekhales_btn_excel_exp_Click, with the bazdehforoosh grid, its
    ''' title and RunExportToExcelML as the thread entry.
    ''' </summary>
    Private Sub bazdehforoosh_btn_excel_exp_Click(sender As Object, e As EventArgs) Handles bazdehforoosh_btn_excel_exp.Click
        Try

            Dim savedialog As New SaveFileDialog()
            savedialog.Filter = "Excel (*.xls)|*.xls"
            If (savedialog.ShowDialog(Me) = DialogResult.OK) Then
                export_progress.Text = "Exporting to Excel..."
                export_progress.Value1 = 0
                export_progress.Visible = True

                ' Same on-screen font and alignment change as the other export handlers, applied
                ' to this tab's grid before the worker starts.
                bazdehforoosh_grid.Font = New Font("B Nazanin", 12, FontStyle.Regular)
                Dim i As Integer
                For i = 0 To bazdehforoosh_grid.Columns.Count - 1 Step 1
                    bazdehforoosh_grid.MasterTemplate.Columns(i).TextAlignment = ContentAlignment.MiddleRight
                Next i
                Dim exportThread As New Thread(New ParameterizedThreadStart(AddressOf RunExportToExcelML))
                ExportParamObj.path = savedialog.FileName
                ' The export title uses the same caption as the chart title, followed by the
                ' combo's company text.
                ExportParamObj.title = "بازده فروش " + bazdehforoosh_comp.Text
                ExportParamObj.grid = bazdehforoosh_grid
                ExportParamObj.progress = export_progress

                exportThread.Start(ExportParamObj)
            End If

        Catch
            Logwrite("err: Please See bazdehforoosh_btn_excel_exp_Click Sub")
        End Try
    End Sub

    ''' <summary>
    ''' The formula key "bazdehforoosh" matches the prefix of this tab's controls.
    ''' </summary>
    Private Sub bazdehforoosh_lb_formula_Click(sender As Object, e As EventArgs) Handles bazdehforoosh_lb_formula.Click
        Get_formula("bazdehforoosh")
    End Sub

    Private Sub bazdehforoosh_btn_align_Click(sender As Object, e As EventArgs) Handles bazdehforoosh_btn_align.Click
        RTL_LTR_Axis(bazdehforoosh_chart)
    End Sub
    ''' <summary>
    ''' Follows the same steps as fetch_nesbat_bazdehforoosh, but reads soodavari_bazdeh_daraie_roa
    ''' into bazdehdaraie_grid and bazdehdaraie_chart.
    ''' </summary>
    Private Sub fetch_nesbat_bazdehdaraie()

        Dim ds As New DataSet
        Dim da = New OleDbDataAdapter
        'convert grid to transpose datatable
        Try
            ' converting grid to data to bind
            Dim periodFilter As String = Nothing
            Dim periods As New List(Of String)
            For i = 0 To nesbathagrid.Columns.Count - 1 Step 1

                ' The same tagged first-row cells of nesbathagrid choose the periods here, so each
                ' ratio tab is filtered by the same selection.
                If nesbathagrid.Rows(0).Cells(i).Tag = True Then
                    If periodFilter <> Nothing Then
                        periodFilter = periodFilter & " OR financial_period=?"
                    Else
                        periodFilter = periodFilter & " financial_period=?"
                    End If
                    periods.Add(Convert.ToString(nesbathagrid.Rows(0).Cells(i).Value))
                End If
            Next
            If periodFilter = Nothing Then
                strSql = "SELECT financial_period,soodavari_bazdeh_daraie_roa FROM nesbat_mali WHERE company_id=" + Company_ID.ToString + " order by financial_period"

            Else

                ' As with the sales ratio, the period conditions sit inside parentheses after the
                ' company_id test.
                strSql = "SELECT financial_period,soodavari_bazdeh_daraie_roa FROM nesbat_mali WHERE company_id=" + Company_ID.ToString + " AND (" + periodFilter + " ) order by financial_period"
            End If


            con.Open()
            da = New OleDbDataAdapter(strSql, con)
            For Each sel_period In periods
                ' Parameter order follows periods, which matches the order of the ? placeholders
                ' built above.
                da.SelectCommand.Parameters.AddWithValue("?", sel_period)
            Next
            ds.Clear()
            da.Fill(ds, "bazdehdaraie")
            con.Close()

            ' The transposed table feeds the grid, and the raw table feeds the chart below.
            Dim transposedTable As DataTable = TransposeTBL(ds.Tables(0))
            bazdehdaraie_grid.DataSource = transposedTable

            For i = 0 To bazdehdaraie_grid.Columns.Count - 1 Step 1
                bazdehdaraie_grid.Columns(i).MinWidth = 150
                If i = 0 Then
                    bazdehdaraie_grid.Columns(i).MinWidth = 220
                End If
                ' The headers come from the first grid row, so an empty grid throws here and goes
                ' to the Catch.
                bazdehdaraie_grid.Columns(i).HeaderText = bazdehdaraie_grid.Rows(0).Cells(i).Value.ToString
            Next

            ' Old bound items are cleared before the new DataView is attached.
            bazdehdaraie_chart.DataSource = Nothing
            bazdehdaraie_chart.Series.ClearDataBoundState()

            Dim data_view As New DataView(ds.Tables(0))
            ' Descending order for the chart only; the grid keeps the ascending SQL order.
            data_view.Sort = "financial_period DESC"
            bazdehdaraie_chart.ChartTitle.TextBlock.Text = ("بازده دارایی (ROA) " + bazdehdaraie_comp.Text)
            bazdehdaraie_chart.DataManager.DataSource = data_view
            bazdehdaraie_chart.DataManager.LabelsColumn = "financial_period"

            bazdehdaraie_chart.Series(0).Name = "soodavari_bazdeh_daraie_roa"
            bazdehdaraie_chart.PlotArea.XAxis.DataLabelsColumn = "financial_period"
            bazdehdaraie_chart.PlotArea.XAxis.Appearance.LabelAppearance.RotationAngle = 300.0F
            bazdehdaraie_chart.PlotArea.YAxis.Visible = Telerik.Charting.Styles.ChartAxisVisibility.[True]
            bazdehdaraie_chart.PlotArea.YAxis2.Visible = Telerik.Charting.Styles.ChartAxisVisibility.[False]
            bazdehdaraie_chart.PlotArea.Appearance.Dimensions.Margins.Bottom = Telerik.Charting.Styles.Unit.Percentage(20)
            bazdehdaraie_chart.PlotArea.Appearance.Dimensions.Margins.Left = Telerik.Charting.Styles.Unit.Percentage(20)
            bazdehdaraie_chart.DataBind()
            bazdehdaraie_chart.Series(0).Appearance.ShowLabels = True
            bazdehdaraie_chart.Series(0).Appearance.LabelAppearance.Visible = True
            ' Same threshold as the sales chart: fewer than 6 bound periods set the bar width to
            ' 15 percent.
            If bazdehdaraie_chart.Series(0).Items.Count < 6 Then
                bazdehdaraie_chart.Series(0).Appearance.BarWidthPercent = 15
            Else
                bazdehdaraie_chart.Series(0).Appearance.BarWidthPercent = 0
            End If
            chart_line_setting(bazdehdaraie_chart)
            bazdehdaraie_chart.Update()

        Catch
            ' Failure handling matches the other fetch routines: the connection is closed, an
            ' error box is shown and a log line names this routine.
            con.Close()
            RadMessageBox.Show(Me, "خطایی رخ داده لطفا دوباره امتحان کنید", "خطا", Windows.Forms.MessageBoxButtons.OK, RadMessageIcon.Error)
            Logwrite("err: Please See fetch_nesbat_bazdehdaraie Sub")
        End Try

    End Sub

    ''' <summary>
    ''' Passes the asset-ratio chart to the shared color helper.
    ''' </summary>
    Private Sub bazdehdaraie_btn_color_Click(sender As Object, e As EventArgs) Handles bazdehdaraie_btn_color.Click
        chart_color(bazdehdaraie_chart)

    End Sub

    Private Sub bazdehdaraie_btn_pie_Click(sender As Object, e As EventArgs) Handles bazdehdaraie_btn_pie.Click
        chart_type_pie(bazdehdaraie_chart)
    End Sub


    Private Sub bazdehdaraie_btn_line_Click(sender As Object, e As EventArgs) Handles bazdehdaraie_btn_line.Click
        chart_type_line(bazdehdaraie_chart)
    End Sub

    Private Sub bazdehdaraie_btn_bar_Click(sender As Object, e As EventArgs) Handles bazdehdaraie_btn_bar.Click
        chart_type_bar(bazdehdaraie_chart)
    End Sub

    ''' <summary>
    ''' The page title must match exactly, or a company change never reloads this tab.
    ''' </summary>
    Private Sub bazdehdaraie_comp_SelectedIndexChanged(sender As Object, e As PositionChangedEventArgs) Handles bazdehdaraie_comp.SelectedIndexChanged
        If pages.SelectedPage.Text = "بازده دارایی (ROA)" Then
            fetch_nesbat_bazdehdaraie()
        End If

    End Sub

    Private Sub bazdehdaraie_btn_chart_exp_Click(sender As Object, e As EventArgs) Handles bazdehdaraie_btn_chart_exp.Click
        export_chart(bazdehdaraie_chart)
    End Sub

    ''' <summary>
    ''' Same export flow as nesbatsoodekhales_btn_excel_exp_Click, with the bazdehdaraie grid, its
    ''' title and RunExportToExcelML as the thread entry.
    ''' </summary>
    Private Sub bazdehdaraie_btn_excel_exp_Click(sender As Object, e As EventArgs) Handles bazdehdaraie_btn_excel_exp.Click
        Try
            Dim savedialog As New SaveFileDialog()
            savedialog.Filter = "Excel (*.xls)|*.xls"
            If (savedialog.ShowDialog(Me) = DialogResult.OK) Then
                export_progress.Text = "Exporting to Excel..."
                export_progress.Value1 = 0
                export_progress.Visible = True

                ' The grid's own font and alignment are changed here, so the change remains on
                ' screen after the export.
                bazdehdaraie_grid.Font = New Font("B Nazanin", 12, FontStyle.Regular)
                Dim i As Integer
                For i = 0 To bazdehdaraie_grid.Columns.Count - 1 Step 1
                    bazdehdaraie_grid.MasterTemplate.Columns(i).TextAlignment = ContentAlignment.MiddleRight
                Next i
                Dim exportThread As New Thread(New ParameterizedThreadStart(AddressOf RunExportToExcelML))
                ExportParamObj.path = savedialog.FileName
                ' The title pairs the chart caption with the current company text from the combo.
                ExportParamObj.title = "بازده دارایی (ROA) " + bazdehdaraie_comp.Text
                ExportParamObj.grid = bazdehdaraie_grid
                ExportParamObj.progress = export_progress

                exportThread.Start(ExportParamObj)
            End If

        Catch
            Logwrite("err: Please See bazdehdaraie_btn_excel_exp_Click Sub")
        End Try
    End Sub

    ''' <summary>
    ''' The key passed to Get_formula is the prefix of this tab's controls.
    ''' </summary>
    Private Sub bazdehdaraie_lb_formula_Click(sender As Object, e As EventArgs) Handles bazdehdaraie_lb_formula.Click
        Get_formula("bazdehdaraie")
    End Sub

    Private Sub bazdehdaraie_btn_align_Click(sender As Object, e As EventArgs) Handles bazdehdaraie_btn_align.Click
        RTL_LTR_Axis(bazdehdaraie_chart)
    End Sub
    ''' <summary>
    ''' A third copy of the fetch pattern, for soodavari_bazdeh_sarmaye_roe, feeding
    ''' bazdehsarmaye_grid and bazdehsarmaye_chart.
    ''' </summary>
    Private Sub fetch_nesbat_bazdehsarmaye()

        Dim ds As New DataSet
        Dim da = New OleDbDataAdapter
        'convert grid to transpose datatable
        Try
            ' converting grid to data to bind
            Dim periodFilter As String = Nothing
            Dim periods As New List(Of String)
            For i = 0 To nesbathagrid.Columns.Count - 1 Step 1

                ' The periods come from the same tagged cells of nesbathagrid as in the other
                ' ratio fetches.
                If nesbathagrid.Rows(0).Cells(i).Tag = True Then
                    If periodFilter <> Nothing Then
                        periodFilter = periodFilter & " OR financial_period=?"
                    Else
                        periodFilter = periodFilter & " financial_period=?"
                    End If
                    periods.Add(Convert.ToString(nesbathagrid.Rows(0).Cells(i).Value))
                End If
            Next
            ' When no period is tagged, the query returns all of the company's periods.
            If periodFilter = Nothing Then
                strSql = "SELECT financial_period,soodavari_bazdeh_sarmaye_roe FROM nesbat_mali WHERE company_id=" + Company_ID.ToString + " order by financial_period"

            Else

                strSql = "SELECT financial_period,soodavari_bazdeh_sarmaye_roe FROM nesbat_mali WHERE company_id=" + Company_ID.ToString + " AND (" + periodFilter + " ) order by financial_period"
            End If


            con.Open()
            da = New OleDbDataAdapter(strSql, con)
            For Each sel_period In periods
                ' One positional parameter is added per selected period, in the order the
                ' placeholders were appended.
                da.SelectCommand.Parameters.AddWithValue("?", sel_period)
            Next
            ds.Clear()
            da.Fill(ds, "bazdehsarmaye")
            con.Close()

            ' The grid shows the transposed rows, while the chart binds to the untransposed table.
            Dim transposedTable As DataTable = TransposeTBL(ds.Tables(0))
            bazdehsarmaye_grid.DataSource = transposedTable

            For i = 0 To bazdehsarmaye_grid.Columns.Count - 1 Step 1
                bazdehsarmaye_grid.Columns(i).MinWidth = 150
                If i = 0 Then
                    bazdehsarmaye_grid.Columns(i).MinWidth = 220
                End If
                ' The first row's values become the column headers, so at least one row must be
                ' bound here.
                bazdehsarmaye_grid.Columns(i).HeaderText = bazdehsarmaye_grid.Rows(0).Cells(i).Value.ToString
            Next

            ' Clears the previous binding so earlier items do not stay on the series after
            ' rebinding.
            bazdehsarmaye_chart.DataSource = Nothing
            bazdehsarmaye_chart.Series.ClearDataBoundState()

            Dim data_view As New DataView(ds.Tables(0))
            ' The chart lists periods in descending order, and the grid keeps them ascending.
            data_view.Sort = "financial_period DESC"
            bazdehsarmaye_chart.ChartTitle.TextBlock.Text = ("بازده سرمایه (ROE) " + bazdehsarmaye_comp.Text)
            bazdehsarmaye_chart.DataManager.DataSource = data_view
            bazdehsarmaye_chart.DataManager.LabelsColumn = "financial_period"

            bazdehsarmaye_chart.Series(0).Name = "soodavari_bazdeh_sarmaye_roe"
            bazdehsarmaye_chart.PlotArea.XAxis.DataLabelsColumn = "financial_period"
            bazdehsarmaye_chart.PlotArea.XAxis.Appearance.LabelAppearance.RotationAngle = 300.0F
            bazdehsarmaye_chart.PlotArea.YAxis.Visible = Telerik.Charting.Styles.ChartAxisVisibility.[True]
            bazdehsarmaye_chart.PlotArea.YAxis2.Visible = Telerik.Charting.Styles.ChartAxisVisibility.[False]
            bazdehsarmaye_chart.PlotArea.Appearance.Dimensions.Margins.Bottom = Telerik.Charting.Styles.Unit.Percentage(20)
            bazdehsarmaye_chart.PlotArea.Appearance.Dimensions.Margins.Left = Telerik.Charting.Styles.Unit.Percentage(20)
            ' Label and width settings follow DataBind because they read the bound series.
            bazdehsarmaye_chart.DataBind()
            bazdehsarmaye_chart.Series(0).Appearance.ShowLabels = True
            bazdehsarmaye_chart.Series(0).Appearance.LabelAppearance.Visible = True
            ' Under 6 bound items the bars get 15 percent width; otherwise the value is set to 0.
            If bazdehsarmaye_chart.Series(0).Items.Count < 6 Then
                bazdehsarmaye_chart.Series(0).Appearance.BarWidthPercent = 15
            Else
                bazdehsarmaye_chart.Series(0).Appearance.BarWidthPercent = 0
            End If
            chart_line_setting(bazdehsarmaye_chart)
            bazdehsarmaye_chart.Update()

        Catch
            ' Closes con, shows the error box and logs this routine's name, so the next fetch can
            ' open the connection again.
            con.Close()
            RadMessageBox.Show(Me, "خطایی رخ داده لطفا دوباره امتحان کنید", "خطا", Windows.Forms.MessageBoxButtons.OK, RadMessageIcon.Error)
            Logwrite("err: Please See fetch_nesbat_bazdehsarmaye Sub")
        End Try

    End Sub

    ''' <summary>
    ''' Passes this tab's chart to the shared color helper.
    ''' </summary>
    Private Sub bazdehsarmaye_btn_color_Click(sender As Object, e As EventArgs) Handles bazdehsarmaye_btn_color.Click
        chart_color(bazdehsarmaye_chart)

    End Sub

    ''' <summary>
    ''' Passes this tab's chart to the shared pie helper.
    ''' </summary>
    Private Sub bazdehsarmaye_btn_pie_Click(sender As Object, e As EventArgs) Handles bazdehsarmaye_btn_pie.Click
        chart_type_pie(bazdehsarmaye_chart)
    End Sub


    ''' <summary>
    ''' Passes this tab's chart to the shared line helper.
    ''' </summary>
    Private Sub bazdehsarmaye_btn_line_Click(sender As Object, e As EventArgs) Handles bazdehsarmaye_btn_line.Click
        chart_type_line(bazdehsarmaye_chart)
    End Sub

    ''' <summary>
    ''' Passes this tab's chart to the shared bar helper.
    ''' </summary>
    Private Sub bazdehsarmaye_btn_bar_Click(sender As Object, e As EventArgs) Handles bazdehsarmaye_btn_bar.Click
        chart_type_bar(bazdehsarmaye_chart)
    End Sub


End Class
