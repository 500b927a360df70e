' Three regions each load one ratio column from the nesbat_mali table for the current Company_ID,
' optionally limited to the periods ticked in row 0 of nesbathagrid, and show the result as a
' transposed grid and as a chart. Each fetch method builds its SQL into the form-level strSql
' field and runs it on the shared con connection, opening con itself and closing it after Fill or
' in its Catch. Fetches run again when the region's combo box selection changes, but only while
' the tab page titled like the region is selected. The other handlers pass the region's chart or
' grid to shared helpers, and Excel export runs RunExportToExcelML on a new thread fed through the
' shared ExportParamObj.
Imports Telerik.WinControls
Imports Telerik.WinControls.UI
Imports Telerik.WinControls.UI.Data
Imports System.Data.OleDb
Imports Telerik.Charting
Imports Telerik.Charting.Styles
Imports System.Threading
Imports Telerik.WinControls.Enumerations
Partial Public Class Dashboard
    Inherits Telerik.WinControls.UI.RadForm

#Region "نسبت دارایی ثابت به ارزش ویژه"

    ''' <summary>
    ''' Works on darsadtaghirforoosh_chart, not on the chart that this region's fetch method fills.
    ''' </summary>
    Private Sub darsadtaghirforoosh_btn_align_Click(sender As Object, e As EventArgs) Handles darsadtaghirforoosh_btn_align.Click
        RTL_LTR_Axis(darsadtaghirforoosh_chart)
    End Sub

    ''' <summary>
    ''' The one query result is used twice: transposed for the grid, and untransposed through a
    ''' descending DataView for the chart. Any exception, whether from SQL, binding or an empty
    ''' result, lands in the single Catch, which closes con, shows an error box and logs. The grid
    ''' or chart may then be left in whatever state it had reached.
    ''' </summary>
    Private Sub fetch_nesbat_daraiesabetbearzeshvije()
        Dim transposedTable As DataTable
        Dim ds As New DataSet
        Dim da As New OleDbDataAdapter

        Try

            ' Stays Nothing when no cell is ticked, and that later selects the unfiltered query.
            Dim periodFilter As String = Nothing
            Dim periods As New List(Of String)
            ' Row 0 of nesbathagrid holds the periods; a cell whose Tag is True is selected. Each
            ' selected cell adds one placeholder to periodFilter and one value to periods in the same pass,
            ' which keeps the two in step.
            For I As Integer = 0 To nesbathagrid.Columns.Count - 1
                ' Only cells whose Tag compares equal to True count as ticked, so cells with no
                ' Tag or with a False Tag are skipped.
                If (nesbathagrid.Rows(0).Cells(I).Tag = True) Then
                    ' In VB a Nothing string equals "", so only the first match skips the OR. With
                    ' two periods ticked, periodFilter is " financial_period=? OR financial_period=?".
                    If periodFilter <> Nothing Then
                        periodFilter = periodFilter + " OR financial_period=?"
                    Else
                        periodFilter = periodFilter + " financial_period=?"
                    End If
                    ' OLE DB binds "?" by position, so this list must stay in the same order as
                    ' the placeholders in periodFilter.
                    periods.Add(Convert.ToString(nesbathagrid.Rows(0).Cells(I).Value))

                End If
            Next

            ' With no ticks and Company_ID 5, the query is "... WHERE company_id=5 order by
            ' financial_period". With two ticks it becomes "... WHERE company_id=5 AND (
            ' financial_period=? OR financial_period=? ) order by financial_period".
            If periodFilter = Nothing Then
                strSql = "SELECT financial_period,ahromi_daraei_sabet_arzeshvizhe FROM nesbat_mali WHERE company_id=" + Company_ID.ToString + " order by financial_period"
            Else
                strSql = "SELECT financial_period,ahromi_daraei_sabet_arzeshvizhe FROM nesbat_mali WHERE company_id=" + Company_ID.ToString + " AND (" + periodFilter + " ) order by financial_period"
            End If

            ' Because con is opened before Fill, Fill leaves it open, so the explicit Close after
            ' Fill is what releases it on success.
            con.Open()
            da = New OleDbDataAdapter(strSql, con)
            For Each period As String In periods
                da.SelectCommand.Parameters.AddWithValue("?", period)
            Next
            ds.Clear()
            da.Fill(ds, "daraiesabetbearzeshvije")
            con.Close()

            transposedTable = New DataTable

            ' The grid shows the transposed table, and the header loop below reads its header text
            ' from that grid's first row.
            transposedTable = TransposeTBL(ds.Tables(0))

            daraiesabetbearzeshvije_grid.DataSource = transposedTable
            ' Every column gets a minimum width of 150, and column 0 is then raised to 220.
            For I As Integer = 0 To daraiesabetbearzeshvije_grid.Columns.Count - 1
                daraiesabetbearzeshvije_grid.Columns(I).MinWidth = 150
                If I = 0 Then
                    daraiesabetbearzeshvije_grid.Columns(I).MinWidth = 220
                End If
                ' Rows(0) must exist. If the transposed table has no rows, this throws and the
                ' Catch reports the error.
                daraiesabetbearzeshvije_grid.Columns(I).HeaderText = daraiesabetbearzeshvije_grid.Rows(0).Cells(I).Value.ToString
            Next

            ' The old source and bound state are cleared before the new view is attached, so the
            ' rebind starts from an empty series instead of the previous selection's items.
            daraiesabetbearzeshvije_chart.DataSource = Nothing
            daraiesabetbearzeshvije_chart.Series.ClearDataBoundState()
            ' The SQL sorts ascending but the chart view sorts descending. For periods 1399, 1400
            ' and 1401, the grid keeps ascending order while the chart items are bound as 1401,
            ' 1400, 1399.
            Dim view As New DataView(ds.Tables(0))
            view.Sort = "financial_period DESC"

            ' The combo box's current text is appended to the chart title, and the Excel export
            ' reuses it in the same way.
            daraiesabetbearzeshvije_chart.ChartTitle.TextBlock.Text = "نسبت دارایی ثابت به ارزش ویژه " + daraiesabetbearzeshvije_comp.Text
            daraiesabetbearzeshvije_chart.DataManager.DataSource = view
            daraiesabetbearzeshvije_chart.DataManager.LabelsColumn = "financial_period"
            ' Series 0 must already exist on the chart, and it is renamed to the value column
            ' selected in the query.
            daraiesabetbearzeshvije_chart.Series(0).Name = "ahromi_daraei_sabet_arzeshvizhe"
            daraiesabetbearzeshvije_chart.PlotArea.XAxis.DataLabelsColumn = "financial_period"
            ' Period labels are tilted by 300 degrees, and the 20 percent bottom and left margins
            ' leave room for the tilted labels and the Y axis values.
            daraiesabetbearzeshvije_chart.PlotArea.XAxis.Appearance.LabelAppearance.RotationAngle = 300
            daraiesabetbearzeshvije_chart.PlotArea.YAxis.Visible = ChartAxisVisibility.True
            daraiesabetbearzeshvije_chart.PlotArea.YAxis2.Visible = ChartAxisVisibility.False
            daraiesabetbearzeshvije_chart.PlotArea.Appearance.Dimensions.Margins.Bottom = Unit.Percentage(20)
            daraiesabetbearzeshvije_chart.PlotArea.Appearance.Dimensions.Margins.Left = Unit.Percentage(20)
            daraiesabetbearzeshvije_chart.DataBind()

            daraiesabetbearzeshvije_chart.Series(0).Appearance.ShowLabels = True
            daraiesabetbearzeshvije_chart.Series(0).Appearance.LabelAppearance.Visible = True

            ' The width follows the number of bound items: 3 periods give a BarWidthPercent of 15,
            ' while 6 or more give 0.
            If daraiesabetbearzeshvije_chart.Series(0).Items.Count < 6 Then
                daraiesabetbearzeshvije_chart.Series(0).Appearance.BarWidthPercent = 15
            Else
                daraiesabetbearzeshvije_chart.Series(0).Appearance.BarWidthPercent = 0
            End If

            ' The shared line settings are applied after binding and just before Update redraws
            ' the chart.
            chart_line_setting(daraiesabetbearzeshvije_chart)
            daraiesabetbearzeshvije_chart.Update()
        Catch
            ' Close on a connection that is already closed does not throw, so this runs whether
            ' the failure happened before or after con was opened.
            con.Close()
            Telerik.WinControls.RadMessageBox.Show(Me, "خطایی رخ داده لطفا دوباره امتحان کنید", "خطا", MessageBoxButtons.OK, RadMessageIcon.Error)
            Logwrite("err: Please See fetch_nesbat_daraiesabetbearzeshvije Sub")
        End Try


    End Sub

    ''' <summary>
    ''' The color, pie, line and bar buttons each hand this region's chart to the matching shared
    ''' helper.
    ''' </summary>
    Private Sub daraiesabetbearzeshvije_btn_color_Click(sender As Object, e As EventArgs) Handles daraiesabetbearzeshvije_btn_color.Click
        chart_color(daraiesabetbearzeshvije_chart)
    End Sub

    Private Sub daraiesabetbearzeshvije_btn_pie_Click(sender As Object, e As EventArgs) Handles daraiesabetbearzeshvije_btn_pie.Click
        chart_type_pie(daraiesabetbearzeshvije_chart)
    End Sub

    Private Sub daraiesabetbearzeshvije_btn_line_Click(sender As Object, e As EventArgs) Handles daraiesabetbearzeshvije_btn_line.Click
        chart_type_line(daraiesabetbearzeshvije_chart)
    End Sub

    Private Sub daraiesabetbearzeshvije_btn_bar_Click(sender As Object, e As EventArgs) Handles daraiesabetbearzeshvije_btn_bar.Click
        chart_type_bar(daraiesabetbearzeshvije_chart)
    End Sub

    ''' <summary>
    ''' Fires on every selection change but refetches only when the active page's text exactly
    ''' matches this region's title. A change made while another page is shown leaves this grid and
    ''' chart stale until the next matching change.
    ''' </summary>
    Private Sub daraiesabetbearzeshvije_comp_SelectedIndexChanged(sender As Object, e As PositionChangedEventArgs) Handles daraiesabetbearzeshvije_comp.SelectedIndexChanged
        If (pages.SelectedPage.Text = "نسبت دارایی ثابت به ارزش ویژه") Then
            fetch_nesbat_daraiesabetbearzeshvije()
        End If
    End Sub

    Private Sub daraiesabetbearzeshvije_btn_chart_exp_Click(sender As Object, e As EventArgs) Handles daraiesabetbearzeshvije_btn_chart_exp.Click
        export_chart(daraiesabetbearzeshvije_chart)
    End Sub

    ''' <summary>
    ''' A cancelled dialog does nothing. Otherwise the progress control is reset and shown, the grid
    ''' is restyled, and the export runs on a separate thread so this handler returns at once.
    ''' </summary>
    Private Sub daraiesabetbearzeshvije_btn_excel_exp_Click(sender As Object, e As EventArgs) Handles daraiesabetbearzeshvije_btn_excel_exp.Click
        Try
            Dim saveDialog As New SaveFileDialog
            saveDialog.Filter = "Excel (*.xls)|*.xls"
            If saveDialog.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                export_progress.Text = "Exporting to Excel..."
                export_progress.Value1 = 0
                export_progress.Visible = True

                ' The font and right alignment are set on the on-screen grid itself before export,
                ' so they stay in effect after the export finishes.
                daraiesabetbearzeshvije_grid.Font = New System.Drawing.Font("B Nazanin", 12.0!, System.Drawing.FontStyle.Regular)
                For I As Integer = 0 To daraiesabetbearzeshvije_grid.Columns.Count - 1
                    daraiesabetbearzeshvije_grid.MasterTemplate.Columns(I).TextAlignment = System.Drawing.ContentAlignment.MiddleRight
                Next
                ' ExportParamObj is filled between creating the thread and starting it, so the
                ' thread receives the fully populated object as its Start argument.
                Dim exportThread As New Thread(New ParameterizedThreadStart(AddressOf RunExportToExcelML))
                ExportParamObj.path = saveDialog.FileName
                ExportParamObj.title = "نسبت دارایی ثابت به ارزش ویژه " + daraiesabetbearzeshvije_comp.Text
                ExportParamObj.grid = daraiesabetbearzeshvije_grid
                ExportParamObj.progress = export_progress
                exportThread.Start(ExportParamObj)
            End If
        Catch
            ' Only exceptions raised while preparing or starting the export are logged here.
            ' Errors inside the export thread do not reach this Catch.
            Logwrite("err: Please See daraiesabetbearzeshvije_btn_excel_exp_Click Sub")
        End Try

    End Sub

    ''' <summary>
    ''' The key passed to Get_formula is this region's name and differs per region.
    ''' </summary>
    Private Sub daraiesabetbearzeshvije_lb_formula_Click(sender As Object, e As EventArgs) Handles daraiesabetbearzeshvije_lb_formula.Click
        Get_formula("daraiesabetbearzeshvije")
    End Sub

    Private Sub daraiesabetbearzeshvije_btn_align_Click(sender As Object, e As EventArgs) Handles daraiesabetbearzeshvije_btn_align.Click
        RTL_LTR_Axis(daraiesabetbearzeshvije_chart)
    End Sub

#End Region

#Region "نسبت مالکانه"

    ''' <summary>
    ''' Follows the same steps as the first region's fetch method, but selects
    ''' ahromi_nesbate_malekane and fills the nesbatmalekane grid and chart.
    ''' </summary>
    Private Sub fetch_nesbat_nesbatmalekane()
        Dim transposedTable As DataTable
        Dim ds As New DataSet
        Dim da As New OleDbDataAdapter

        Try

            Dim periodFilter As String = Nothing
            Dim periods As New List(Of String)
            ' The same ticked periods in row 0 of nesbathagrid drive this region, so all three
            ' regions filter on one shared selection.
            For I As Integer = 0 To nesbathagrid.Columns.Count - 1
                If (nesbathagrid.Rows(0).Cells(I).Tag = True) Then
                    If periodFilter <> Nothing Then
                        periodFilter = periodFilter + " OR financial_period=?"
                    Else
                        periodFilter = periodFilter + " financial_period=?"
                    End If
                    periods.Add(Convert.ToString(nesbathagrid.Rows(0).Cells(I).Value))

                End If
            Next

            ' A Nothing filter means every period stored for the company is loaded.
            If periodFilter = Nothing Then
                strSql = "SELECT financial_period,ahromi_nesbate_malekane FROM nesbat_mali WHERE company_id=" + Company_ID.ToString + " order by financial_period"
            Else
                strSql = "SELECT financial_period,ahromi_nesbate_malekane FROM nesbat_mali WHERE company_id=" + Company_ID.ToString + " AND (" + periodFilter + " ) order by financial_period"
            End If

            con.Open()
            da = New OleDbDataAdapter(strSql, con)
            For Each period As String In periods
                ' Positional binding: values must follow the order of "?" in periodFilter.
                da.SelectCommand.Parameters.AddWithValue("?", period)
            Next
            ds.Clear()
            da.Fill(ds, "nesbatmalekane")
            con.Close()

            transposedTable = New DataTable

            ' The grid is bound to the transposed table, while the chart below binds to the
            ' untransposed rows.
            transposedTable = TransposeTBL(ds.Tables(0))

            nesbatmalekane_grid.DataSource = transposedTable
            For I As Integer = 0 To nesbatmalekane_grid.Columns.Count - 1
                nesbatmalekane_grid.Columns(I).MinWidth = 150
                If I = 0 Then
                    nesbatmalekane_grid.Columns(I).MinWidth = 220
                End If
                ' Headers come from the grid's first row, so an empty result throws here and goes
                ' to the Catch.
                nesbatmalekane_grid.Columns(I).HeaderText = nesbatmalekane_grid.Rows(0).Cells(I).Value.ToString
            Next

            nesbatmalekane_chart.DataSource = Nothing
            nesbatmalekane_chart.Series.ClearDataBoundState()
            Dim view As New DataView(ds.Tables(0))
            ' The descending sort puts the latest period first in the chart, the reverse of the
            ' grid's order.
            view.Sort = "financial_period DESC"

            nesbatmalekane_chart.ChartTitle.TextBlock.Text = "نسبت مالکانه " + nesbatmalekane_comp.Text
            nesbatmalekane_chart.DataManager.DataSource = view
            nesbatmalekane_chart.DataManager.LabelsColumn = "financial_period"
            nesbatmalekane_chart.Series(0).Name = "ahromi_nesbate_malekane"
            nesbatmalekane_chart.PlotArea.XAxis.DataLabelsColumn = "financial_period"
            nesbatmalekane_chart.PlotArea.XAxis.Appearance.LabelAppearance.RotationAngle = 300
            nesbatmalekane_chart.PlotArea.YAxis.Visible = ChartAxisVisibility.True
            nesbatmalekane_chart.PlotArea.YAxis2.Visible = ChartAxisVisibility.False
            nesbatmalekane_chart.PlotArea.Appearance.Dimensions.Margins.Bottom = Unit.Percentage(20)
            nesbatmalekane_chart.PlotArea.Appearance.Dimensions.Margins.Left = Unit.Percentage(20)
            nesbatmalekane_chart.DataBind()

            nesbatmalekane_chart.Series(0).Appearance.ShowLabels = True
            nesbatmalekane_chart.Series(0).Appearance.LabelAppearance.Visible = True

            ' Fewer than six bound items give bars a width of 15 percent, and six or more set the
            ' width to 0.
            If nesbatmalekane_chart.Series(0).Items.Count < 6 Then
                nesbatmalekane_chart.Series(0).Appearance.BarWidthPercent = 15
            Else
                nesbatmalekane_chart.Series(0).Appearance.BarWidthPercent = 0
            End If

            chart_line_setting(nesbatmalekane_chart)
            nesbatmalekane_chart.Update()
        Catch
            ' Any failure in loading or binding ends here, and con is closed whether or not it was
            ' still open.
            con.Close()
            Telerik.WinControls.RadMessageBox.Show(Me, "خطایی رخ داده لطفا دوباره امتحان کنید", "خطا", MessageBoxButtons.OK, RadMessageIcon.Error)
            Logwrite("err: Please See fetch_nesbat_nesbatmalekane Sub")
        End Try
    End Sub

    Private Sub nesbatmalekane_btn_color_Click(sender As Object, e As EventArgs) Handles nesbatmalekane_btn_color.Click
        chart_color(nesbatmalekane_chart)
    End Sub

    Private Sub nesbatmalekane_btn_pie_Click(sender As Object, e As EventArgs) Handles nesbatmalekane_btn_pie.Click
        chart_type_pie(nesbatmalekane_chart)
    End Sub

    Private Sub nesbatmalekane_btn_line_Click(sender As Object, e As EventArgs) Handles nesbatmalekane_btn_line.Click
        chart_type_line(nesbatmalekane_chart)
    End Sub

    Private Sub nesbatmalekane_btn_bar_Click(sender As Object, e As EventArgs) Handles nesbatmalekane_btn_bar.Click
        chart_type_bar(nesbatmalekane_chart)
    End Sub

    ''' <summary>
    ''' The page text must match the region title character for character, or the refetch is
    ''' skipped.
    ''' </summary>
    Private Sub nesbatmalekane_comp_SelectedIndexChanged(sender As Object, e As PositionChangedEventArgs) Handles nesbatmalekane_comp.SelectedIndexChanged
        If (pages.SelectedPage.Text = "نسبت مالکانه") Then
            fetch_nesbat_nesbatmalekane()
        End If
    End Sub

    Private Sub nesbatmalekane_btn_chart_exp_Click(sender As Object, e As EventArgs) Handles nesbatmalekane_btn_chart_exp.Click
        export_chart(nesbatmalekane_chart)
    End Sub

    ''' <summary>
    ''' This handler sets the same shared ExportParamObj fields as the first region, and the last
    ''' handler to run decides what the next thread receives.
    ''' </summary>
    Private Sub nesbatmalekane_btn_excel_exp_Click(sender As Object, e As EventArgs) Handles nesbatmalekane_btn_excel_exp.Click
        Try
            Dim saveDialog As New SaveFileDialog
            saveDialog.Filter = "Excel (*.xls)|*.xls"
            If saveDialog.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                export_progress.Text = "Exporting to Excel..."
                export_progress.Value1 = 0
                export_progress.Visible = True

                nesbatmalekane_grid.Font = New System.Drawing.Font("B Nazanin", 12.0!, System.Drawing.FontStyle.Regular)
                For I As Integer = 0 To nesbatmalekane_grid.Columns.Count - 1
                    nesbatmalekane_grid.MasterTemplate.Columns(I).TextAlignment = System.Drawing.ContentAlignment.MiddleRight
                Next
                ' The thread runs RunExportToExcelML with ExportParamObj as its only argument.
                Dim exportThread As New Thread(New ParameterizedThreadStart(AddressOf RunExportToExcelML))
                ExportParamObj.path = saveDialog.FileName
                ExportParamObj.title = "نسبت مالکانه " + nesbatmalekane_comp.Text
                ExportParamObj.grid = nesbatmalekane_grid
                ExportParamObj.progress = export_progress
                exportThread.Start(ExportParamObj)
            End If
        Catch
            Logwrite("err: Please See nesbatmalekane_btn_excel_exp_Click Sub")
        End Try
    End Sub

    ''' <summary>
    ''' Passes "nesbatmalekane" to Get_formula as this region's key.
    ''' </summary>
    Private Sub nesbatmalekane_lb_formula_Click(sender As Object, e As EventArgs) Handles nesbatmalekane_lb_formula.Click
        Get_formula("nesbatmalekane")
    End Sub

    Private Sub nesbatmalekane_btn_align_Click(sender As Object, e As EventArgs) Handles nesbatmalekane_btn_align.Click
        RTL_LTR_Axis(nesbatmalekane_chart)
    End Sub

#End Region

#Region "نسبت کل بدهی"

    ''' <summary>
    ''' Repeats the same load, transpose and chart steps for the ahromi_kol_bedehi column, feeding
    ''' the nesbatkolbedehi grid and chart.
    ''' </summary>
    Private Sub fetch_nesbat_nesbatkolbedehi()
        Dim transposedTable As DataTable
        Dim ds As New DataSet
        Dim da As New OleDbDataAdapter

        Try

            Dim periodFilter As String = Nothing
            Dim periods As New List(Of String)
            ' Each ticked cell adds one placeholder and one period value in the same pass, just as
            ' the other regions do.
            For I As Integer = 0 To nesbathagrid.Columns.Count - 1
                If (nesbathagrid.Rows(0).Cells(I).Tag = True) Then
                    If periodFilter <> Nothing Then
                        periodFilter = periodFilter + " OR financial_period=?"
                    Else
                        periodFilter = periodFilter + " financial_period=?"
                    End If
                    periods.Add(Convert.ToString(nesbathagrid.Rows(0).Cells(I).Value))

                End If
            Next

            ' With three ticks, the filter becomes " financial_period=? OR financial_period=? OR
            ' financial_period=?" wrapped in parentheses after the company condition.
            If periodFilter = Nothing Then
                strSql = "SELECT financial_period,ahromi_kol_bedehi FROM nesbat_mali WHERE company_id=" + Company_ID.ToString + " order by financial_period"
            Else
                strSql = "SELECT financial_period,ahromi_kol_bedehi FROM nesbat_mali WHERE company_id=" + Company_ID.ToString + " AND (" + periodFilter + " ) order by financial_period"
            End If

            ' The parameters are added after the adapter is built from strSql, because they attach
            ' to that adapter's SelectCommand.
            con.Open()
            da = New OleDbDataAdapter(strSql, con)
            For Each period As String In periods
                ' Positional binding: values must follow the order of "?" in periodFilter.
                da.SelectCommand.Parameters.AddWithValue("?", period)
            Next
            ds.Clear()
            da.Fill(ds, "nesbatkolbedehi")
            con.Close()

            transposedTable = New DataTable

            transposedTable = TransposeTBL(ds.Tables(0))

            nesbatkolbedehi_grid.DataSource = transposedTable
            For I As Integer = 0 To nesbatkolbedehi_grid.Columns.Count - 1
                nesbatkolbedehi_grid.Columns(I).MinWidth = 150
                If I = 0 Then
                    nesbatkolbedehi_grid.Columns(I).MinWidth = 220
                End If
                ' Header text is copied from the grid's first row, so Rows(0) must exist after
                ' binding.
                nesbatkolbedehi_grid.Columns(I).HeaderText = nesbatkolbedehi_grid.Rows(0).Cells(I).Value.ToString
            Next

            nesbatkolbedehi_chart.DataSource = Nothing
            nesbatkolbedehi_chart.Series.ClearDataBoundState()
            Dim view As New DataView(ds.Tables(0))
            ' The grid shows periods in ascending order and the chart shows them in descending
            ' order.
            view.Sort = "financial_period DESC"

            nesbatkolbedehi_chart.ChartTitle.TextBlock.Text = "نسبت کل بدهی " + nesbatkolbedehi_comp.Text
            nesbatkolbedehi_chart.DataManager.DataSource = view
            nesbatkolbedehi_chart.DataManager.LabelsColumn = "financial_period"
            nesbatkolbedehi_chart.Series(0).Name = "ahromi_kol_bedehi"
            nesbatkolbedehi_chart.PlotArea.XAxis.DataLabelsColumn = "financial_period"
            nesbatkolbedehi_chart.PlotArea.XAxis.Appearance.LabelAppearance.RotationAngle = 300
            nesbatkolbedehi_chart.PlotArea.YAxis.Visible = ChartAxisVisibility.True
            nesbatkolbedehi_chart.PlotArea.YAxis2.Visible = ChartAxisVisibility.False
            nesbatkolbedehi_chart.PlotArea.Appearance.Dimensions.Margins.Bottom = Unit.Percentage(20)
            nesbatkolbedehi_chart.PlotArea.Appearance.Dimensions.Margins.Left = Unit.Percentage(20)
            nesbatkolbedehi_chart.DataBind()

            nesbatkolbedehi_chart.Series(0).Appearance.ShowLabels = True
            nesbatkolbedehi_chart.Series(0).Appearance.LabelAppearance.Visible = True

            ' The number of bound chart items picks the bar width: 15 percent below six items,
            ' otherwise 0.
            If nesbatkolbedehi_chart.Series(0).Items.Count < 6 Then
                nesbatkolbedehi_chart.Series(0).Appearance.BarWidthPercent = 15
            Else
                nesbatkolbedehi_chart.Series(0).Appearance.BarWidthPercent = 0
            End If

            chart_line_setting(nesbatkolbedehi_chart)
            nesbatkolbedehi_chart.Update()
        Catch
            ' The connection is closed before the message box appears, so it is not held open
            ' while the dialog waits for the user.
            con.Close()
            Telerik.WinControls.RadMessageBox.Show(Me, "خطایی رخ داده لطفا دوباره امتحان کنید", "خطا", MessageBoxButtons.OK, RadMessageIcon.Error)
            Logwrite("err: Please See fetch_nesbat_nesbatkolbedehi Sub")
        End Try
    End Sub

    Private Sub nesbatkolbedehi_btn_color_Click(sender As Object, e As EventArgs) Handles nesbatkolbedehi_btn_color.Click
        chart_color(nesbatkolbedehi_chart)
    End Sub

    Private Sub nesbatkolbedehi_btn_pie_Click(sender As Object, e As EventArgs) Handles nesbatkolbedehi_btn_pie.Click
        chart_type_pie(nesbatkolbedehi_chart)
    End Sub

    Private Sub nesbatkolbedehi_btn_line_Click(sender As Object, e As EventArgs) Handles nesbatkolbedehi_btn_line.Click
        chart_type_line(nesbatkolbedehi_chart)
    End Sub

    Private Sub nesbatkolbedehi_btn_bar_Click(sender As Object, e As EventArgs) Handles nesbatkolbedehi_btn_bar.Click
        chart_type_bar(nesbatkolbedehi_chart)
    End Sub

    ''' <summary>
    ''' Refetches only while the page titled "نسبت کل بدهی" is active.
    ''' </summary>
    Private Sub nesbatkolbedehi_comp_SelectedIndexChanged(sender As Object, e As PositionChangedEventArgs) Handles nesbatkolbedehi_comp.SelectedIndexChanged
        If (pages.SelectedPage.Text = "نسبت کل بدهی") Then
            fetch_nesbat_nesbatkolbedehi()
        End If
    End Sub

    ''' <summary>
    ''' Hands this region's chart to the shared export_chart helper.
    ''' </summary>
    Private Sub nesbatkolbedehi_btn_chart_exp_Click(sender As Object, e As EventArgs) Handles nesbatkolbedehi_btn_chart_exp.Click
        export_chart(nesbatkolbedehi_chart)
    End Sub

#End Region

End Class
