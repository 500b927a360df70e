' Loads financial ratio series for two dashboard tabs from the OLE DB table nesbat_mali, filtered
' by the company and by the periods flagged in the header row of nesbathagrid, and shows each
' series as a transposed grid and a chart. Both tabs use the same handlers. A change in the
' company selector refetches only while that tab is the selected page. The other buttons pass the
' tab's chart or grid to shared helpers for colour, chart type, axis direction, image export,
' formula display and a background Excel export. The rest of the file switches to help pages,
' formats numeric cells when a per-grid flag is on, loads those flags from the settings form,
' appends error lines to a daily log file and reveals cell buttons on hover. The pieces share form
' state: con, strSql, Company_ID, ExportParamObj, UI_GridFormatting_active and
' CellFormattingSubName_error.
Imports Telerik.WinControls.Data
Imports Telerik.WinControls.UI
Imports Telerik.Charting
Imports Telerik.WinControls
Imports System.Threading
Imports System.IO
Imports System.Data.OleDb


Partial Public Class Dashboard
    Inherits Telerik.WinControls.UI.RadForm

#Region "   Forms Methods   "
    ''    Dovre variz bestankarane mohlat
    Private Sub fetch_nesbat_dovrevarizbestankaranmo()
        Dim dataset As New DataSet
        Dim dataadapter As New OleDbDataAdapter
        Try
            ' colindex is used twice: first for scanning nesbathagrid's header row, then again for
            ' the result grid's columns.
            Dim colindex As Integer
            Dim periodFilter As String = Nothing
            Dim periods As New List(Of String)
            ' Only row 0 of nesbathagrid is scanned. A cell whose Tag is True marks its Value as a
            ' chosen period. Each chosen period adds one ? marker to the filter and one parameter
            ' to the list, in column order.
            For colindex = 0 To nesbathagrid.Columns.Count - 1
                If nesbathagrid.Rows(0).Cells(colindex).Tag = True Then
                    ' periodFilter starts as Nothing, which VB compares equal to an empty string, so the
                    ' first chosen period gets no leading OR. Two chosen periods give "
                    ' financial_period=? OR financial_period=?".
                    If periodFilter <> Nothing Then
                        periodFilter = periodFilter & " OR financial_period=?"
                    Else
                        periodFilter = periodFilter & " financial_period=?"
                    End If
                    ' The parameter list must stay in the same order as the ? markers, because OLE
                    ' DB binds ? markers by position, not by name.
                    periods.Add(Convert.ToString(nesbathagrid.Rows(0).Cells(colindex).Value))
                End If
            Next
            ' If no header cell is flagged, no period filter is added and the query returns every
            ' period stored for the company.
            If periodFilter = Nothing Then
                strSql = "SELECT financial_period,motefareghe_dovre_variz_bestankaran FROM nesbat_mali WHERE company_id=" & Company_ID.ToString & " order by financial_period"
            Else
                ' For example, periods chosen in two columns give "... AND ( financial_period=? OR
                ' financial_period=? ) order by financial_period", so rows come back in ascending
                ' period order.
                strSql = "SELECT financial_period,motefareghe_dovre_variz_bestankaran FROM nesbat_mali WHERE company_id=" & Company_ID.ToString & " AND (" & periodFilter & " ) order by financial_period"
            End If
            ' The connection is opened here and closed right after Fill. The Catch also closes it
            ' when any later step throws.
            con.Open()
            dataadapter = New OleDbDataAdapter(strSql, con)
            ' The "?" name passed to AddWithValue carries no meaning; only the order of the calls
            ' decides which marker each value fills.
            For Each period As String In periods
                dataadapter.SelectCommand.Parameters.AddWithValue("?", period)
            Next
            dataset.Clear()
            ' The DataSet is new on each call, so the filled table is always Tables(0), which both
            ' the grid and the chart read.
            dataadapter.Fill(dataset, "dovrevarizbestankaranmo")
            con.Close()
            'normal grid binder
            Dim transposedTable As DataTable = TransposeTBL(dataset.Tables(0))
            ' The grid shows the table returned by TransposeTBL. The chart below uses the
            ' untransposed query result.
            dovrevarizbestankaranmo_grid.DataSource = transposedTable
            ' Column 0 gets a minimum width of 220 and the other columns 150. Each header text is
            ' copied from the first grid row's cell in that column, so that row's values also
            ' become the column titles.
            For colindex = 0 To dovrevarizbestankaranmo_grid.Columns.Count - 1
                dovrevarizbestankaranmo_grid.Columns(colindex).MinWidth = 150
                If colindex = 0 Then dovrevarizbestankaranmo_grid.Columns(colindex).MinWidth = 220
                dovrevarizbestankaranmo_grid.Columns(colindex).HeaderText = dovrevarizbestankaranmo_grid.Rows(0).Cells(colindex).Value.ToString
            Next
            'chart binder
            dovrevarizbestankaranmo_chart.DataSource = Nothing
            ' The chart's earlier data-bound state is cleared before a new view is attached, so
            ' each refetch rebinds from scratch.
            dovrevarizbestankaranmo_chart.Series.ClearDataBoundState()
            ' The chart reads a DataView sorted by financial_period descending. Its order is
            ' therefore the reverse of the grid's ascending query order.
            Dim View As New DataView(dataset.Tables(0))
            'it uses below query for sorting
            View.Sort = "financial_period DESC"
            ' The chart title is the tab caption plus the text currently shown in the company
            ' selector.
            dovrevarizbestankaranmo_chart.ChartTitle.TextBlock.Text = "دوره واریز بستانکاران نسبت های متفرقه " + dovrevarizbestankaranmo_comp.Text
            dovrevarizbestankaranmo_chart.DataManager.DataSource = View
            dovrevarizbestankaranmo_chart.DataManager.LabelsColumn = "financial_period"
            ' Series 0 is renamed after the ratio column it plots; the labels come from
            ' financial_period.
            dovrevarizbestankaranmo_chart.Series(0).Name = "motefareghe_dovre_variz_bestankaran"

            dovrevarizbestankaranmo_chart.PlotArea.XAxis.DataLabelsColumn = "financial_period"
            dovrevarizbestankaranmo_chart.PlotArea.XAxis.Appearance.LabelAppearance.RotationAngle = 300

            ' Only the primary Y axis is shown. The 20 percent bottom and left margins leave room
            ' for the X labels, which are rotated to 300 degrees.
            dovrevarizbestankaranmo_chart.PlotArea.YAxis.Visible = Telerik.Charting.Styles.ChartAxisVisibility.[True]
            dovrevarizbestankaranmo_chart.PlotArea.YAxis2.Visible = Telerik.Charting.Styles.ChartAxisVisibility.[False]
            dovrevarizbestankaranmo_chart.PlotArea.Appearance.Dimensions.Margins.Bottom = Telerik.Charting.Styles.Unit.Percentage(20)
            dovrevarizbestankaranmo_chart.PlotArea.Appearance.Dimensions.Margins.Left = Telerik.Charting.Styles.Unit.Percentage(20)

            ' DataBind comes after the source, labels column and axes are set, and before the
            ' label and bar-width settings, which read the bound series items.
            dovrevarizbestankaranmo_chart.DataBind()
            'show labels
            dovrevarizbestankaranmo_chart.Series(0).Appearance.ShowLabels = True
            dovrevarizbestankaranmo_chart.Series(0).Appearance.LabelAppearance.Visible = True
            'set bar width
            If dovrevarizbestankaranmo_chart.Series(0).Items.Count < 6 Then
                ' Fewer than 6 bound items set the bar width to 15 percent; 6 or more set it to 0.
                ' For example, 4 selected periods give 15 and 8 give 0.
                dovrevarizbestankaranmo_chart.Series(0).Appearance.BarWidthPercent = 15
            Else
                dovrevarizbestankaranmo_chart.Series(0).Appearance.BarWidthPercent = 0
            End If
            ' chart_line_setting is applied to the bound chart, then Update redraws it.
            chart_line_setting(dovrevarizbestankaranmo_chart)
            dovrevarizbestankaranmo_chart.Update()

        Catch ex As Exception
            ' Close is called whether or not Open succeeded; on an OleDbConnection that is already
            ' closed it does nothing.
            con.Close()
            RadMessageBox.Show(Me, "خطایی رخ داده لطفا دوباره امتحان کنید", "خطا", MessageBoxButtons.OK, RadMessageIcon.Error)
            ' Only a fixed line naming this method is logged; the exception's own message is not
            ' written.
            Logwrite("err: Please See fetch_nesbat_dovrevarizbestankaranmo Sub")
        End Try
    End Sub
    'chart color btn
    Private Sub dovrevarizbestankaranmo_btn_color_Click(sender As Object, e As EventArgs) Handles dovrevarizbestankaranmo_btn_color.Click
        ' The colour, pie, line, bar, export and align buttons each hand this tab's chart to one
        ' shared helper.
        chart_color(dovrevarizbestankaranmo_chart)
    End Sub
    'chart pie btn
    Private Sub dovrevarizbestankaranmo_btn_pie_Click(sender As Object, e As EventArgs) Handles dovrevarizbestankaranmo_btn_pie.Click
        chart_type_pie(dovrevarizbestankaranmo_chart)
    End Sub
    'chart line btn
    Private Sub dovrevarizbestankaranmo_btn_line_Click(sender As Object, e As EventArgs) Handles dovrevarizbestankaranmo_btn_line.Click
        chart_type_line(dovrevarizbestankaranmo_chart)
    End Sub
    'chart bar btn
    Private Sub dovrevarizbestankaranmo_btn_bar_Click(sender As Object, e As EventArgs) Handles dovrevarizbestankaranmo_btn_bar.Click
        chart_type_bar(dovrevarizbestankaranmo_chart)
    End Sub
    'dovrevarizbestankaranmo_comp_SelectedIndexChanged Event
    Private Sub dovrevarizbestankaranmo_comp_SelectedIndexChanged(sender As Object, e As Telerik.WinControls.UI.Data.PositionChangedEventArgs) Handles dovrevarizbestankaranmo_comp.SelectedIndexChanged
        ' The refetch runs only while the selected page's caption equals this literal, which is
        ' also the chart title prefix. Renaming the page would stop these refreshes.
        If pages.SelectedPage.Text = "دوره واریز بستانکاران نسبت های متفرقه" Then
            fetch_nesbat_dovrevarizbestankaranmo()
        End If
    End Sub
    'export chart 
    Private Sub dovrevarizbestankaranmo_btn_chart_exp_Click(sender As Object, e As EventArgs) Handles dovrevarizbestankaranmo_btn_chart_exp.Click
        export_chart(dovrevarizbestankaranmo_chart)
    End Sub
    'dovrevarizbestankaranmo_btn_excel_exp_Click
    Private Sub dovrevarizbestankaranmo_btn_excel_exp_Click(sender As Object, e As EventArgs) Handles dovrevarizbestankaranmo_btn_excel_exp.Click
        Try
            ' Create new SaveFileDialog
            Dim saveDialog As New SaveFileDialog
            ' Set the filter to only accept xls files
            saveDialog.Filter = "Excel (*.xls)|*.xls"
            ' If the dialog result is OK
            If saveDialog.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                'Change Text and Value of Progress
                export_progress.Text = "Exporting to Excel..."
                ' The progress control is reset and made visible on the UI thread before the
                ' worker starts.
                export_progress.Value1 = 0
                'show export progress
                export_progress.Visible = True
                'set grid font
                dovrevarizbestankaranmo_grid.Font = New Font("B Nazanin", 12, FontStyle.Regular)
                'Set Text alignment of all Columns to right
                For counter As Integer = 0 To dovrevarizbestankaranmo_grid.Columns.Count - 1
                    ' The font and right alignment are set on the live grid before export, so they
                    ' also change what the user sees.
                    dovrevarizbestankaranmo_grid.MasterTemplate.Columns(counter).TextAlignment = ContentAlignment.MiddleRight
                Next
                'make threads for export
                Dim ExportThread As New System.Threading.Thread(AddressOf RunExportToExcelML)
                'Assign Parameters 
                ExportParamObj.path = saveDialog.FileName
                ' ExportParamObj is a shared form field. Its path, title, grid and progress are
                ' filled before Start, which passes it to RunExportToExcelML as the thread
                ' argument.
                ExportParamObj.title = "دوره واریز بستانکاران نسبت های متفرقه " + dovrevarizbestankaranmo_comp.Text
                ExportParamObj.grid = dovrevarizbestankaranmo_grid
                ExportParamObj.progress = export_progress
                'Start thread
                ExportThread.Start(ExportParamObj)
            End If
        Catch ex As Exception
            ' This Catch covers only the dialog, the setup and the thread start; exceptions raised
            ' inside the worker thread do not reach it.
            Logwrite("err: Please See dovrevarizbestankaranmo_btn_excel_exp_Click Sub")
        End Try
    End Sub
    '' formula sys btn
    Private Sub dovrevarizbestankaranmo_lb_formula_Click(sender As Object, e As EventArgs) Handles dovrevarizbestankaranmo_lb_formula.Click
        ' Get_formula receives the tab key, the same string used as the DataSet table name in the
        ' fetch.
        Get_formula("dovrevarizbestankaranmo")
    End Sub
    ''axis align btn
    Private Sub dovrevarizbestankaranmo_btn_align_Click(sender As Object, e As EventArgs) Handles dovrevarizbestankaranmo_btn_align.Click
        RTL_LTR_Axis(dovrevarizbestankaranmo_chart)
    End Sub
#End Region

#Region "   Q_Profitability_Ratios Methods   "
    ''dovre gardeshamaliat
    'fetch_nesbat_dovregardeshamaliat  
    Private Sub fetch_nesbat_dovregardeshamaliat()
        ' Same steps as fetch_nesbat_dovrevarizbestankaranmo, but it reads
        ' faaliat_dovre_gardesh_amaliat and fills the dovregardeshamaliat grid and chart. A change
        ' to one flow usually belongs in both.
        Dim dataset As New DataSet
        Dim dataadapter As New OleDbDataAdapter
        Try
            Dim colindex As Integer
            Dim periodFilter As String = Nothing
            Dim periods As New List(Of String)
            For colindex = 0 To nesbathagrid.Columns.Count - 1
                If nesbathagrid.Rows(0).Cells(colindex).Tag = True Then
                    ' Builds the same ? filter from the flagged header cells, one parameter per
                    ' chosen period, in column order.
                    If periodFilter <> Nothing Then
                        periodFilter = periodFilter & " OR financial_period=?"
                    Else
                        periodFilter = periodFilter & " financial_period=?"
                    End If
                    periods.Add(Convert.ToString(nesbathagrid.Rows(0).Cells(colindex).Value))
                End If
            Next
            If periodFilter = Nothing Then
                strSql = "SELECT financial_period,faaliat_dovre_gardesh_amaliat FROM nesbat_mali WHERE company_id=" & Company_ID.ToString & " order by financial_period"
            Else
                strSql = "SELECT financial_period,faaliat_dovre_gardesh_amaliat FROM nesbat_mali WHERE company_id=" & Company_ID.ToString & " AND (" & periodFilter & " ) order by financial_period"
            End If
            ' The connection is opened and closed around Fill, as in the other fetch. The Catch
            ' closes it again on failure.
            con.Open()
            dataadapter = New OleDbDataAdapter(strSql, con)
            For Each period As String In periods
                dataadapter.SelectCommand.Parameters.AddWithValue("?", period)
            Next
            dataset.Clear()
            dataadapter.Fill(dataset, "dovregardeshamaliat")
            con.Close()
            'normal grid binder
            Dim transposedTable As DataTable = TransposeTBL(dataset.Tables(0))
            dovregardeshamaliat_grid.DataSource = transposedTable
            For colindex = 0 To dovregardeshamaliat_grid.Columns.Count - 1
                dovregardeshamaliat_grid.Columns(colindex).MinWidth = 150
                If colindex = 0 Then dovregardeshamaliat_grid.Columns(colindex).MinWidth = 220
                ' The headers come from the first grid row, so the transposed table's first row
                ' also names the columns.
                dovregardeshamaliat_grid.Columns(colindex).HeaderText = dovregardeshamaliat_grid.Rows(0).Cells(colindex).Value.ToString
            Next
            'chart binder
            dovregardeshamaliat_chart.DataSource = Nothing
            dovregardeshamaliat_chart.Series.ClearDataBoundState()
            ' The chart view is sorted descending, the reverse of the grid's ascending order.
            Dim View As New DataView(dataset.Tables(0))
            'it uses below query for sorting
            View.Sort = "financial_period DESC"
            dovregardeshamaliat_chart.ChartTitle.TextBlock.Text = "دوره گردش عملیات " + dovregardeshamaliat_comp.Text
            dovregardeshamaliat_chart.DataManager.DataSource = View
            dovregardeshamaliat_chart.DataManager.LabelsColumn = "financial_period"
            dovregardeshamaliat_chart.Series(0).Name = "faaliat_dovre_gardesh_amaliat"

            dovregardeshamaliat_chart.PlotArea.XAxis.DataLabelsColumn = "financial_period"
            dovregardeshamaliat_chart.PlotArea.XAxis.Appearance.LabelAppearance.RotationAngle = 300

            dovregardeshamaliat_chart.PlotArea.YAxis.Visible = Telerik.Charting.Styles.ChartAxisVisibility.[True]
            dovregardeshamaliat_chart.PlotArea.YAxis2.Visible = Telerik.Charting.Styles.ChartAxisVisibility.[False]
            dovregardeshamaliat_chart.PlotArea.Appearance.Dimensions.Margins.Bottom = Telerik.Charting.Styles.Unit.Percentage(20)
            dovregardeshamaliat_chart.PlotArea.Appearance.Dimensions.Margins.Left = Telerik.Charting.Styles.Unit.Percentage(20)

            dovregardeshamaliat_chart.DataBind()
            'show labels
            dovregardeshamaliat_chart.Series(0).Appearance.ShowLabels = True
            dovregardeshamaliat_chart.Series(0).Appearance.LabelAppearance.Visible = True
            'set bar width
            If dovregardeshamaliat_chart.Series(0).Items.Count < 6 Then
                ' The same threshold applies: under 6 items gives a bar width of 15 percent,
                ' otherwise 0.
                dovregardeshamaliat_chart.Series(0).Appearance.BarWidthPercent = 15
            Else
                dovregardeshamaliat_chart.Series(0).Appearance.BarWidthPercent = 0
            End If
            chart_line_setting(dovregardeshamaliat_chart)
            dovregardeshamaliat_chart.Update()

        Catch ex As Exception
            con.Close()
            RadMessageBox.Show(Me, "خطایی رخ داده لطفا دوباره امتحان کنید", "خطا", MessageBoxButtons.OK, RadMessageIcon.Error)
            Logwrite("err: Please See fetch_nesbat_dovregardeshamaliat Sub")
        End Try
    End Sub
    'chart color btn
    Private Sub dovregardeshamaliat_btn_color_Click(sender As Object, e As EventArgs) Handles dovregardeshamaliat_btn_color.Click
        chart_color(dovregardeshamaliat_chart)
    End Sub
    'chart pie btn
    Private Sub dovregardeshamaliat_btn_pie_Click(sender As Object, e As EventArgs) Handles dovregardeshamaliat_btn_pie.Click
        chart_type_pie(dovregardeshamaliat_chart)
    End Sub
    'chart line btn
    Private Sub dovregardeshamaliat_btn_line_Click(sender As Object, e As EventArgs) Handles dovregardeshamaliat_btn_line.Click
        chart_type_line(dovregardeshamaliat_chart)
    End Sub
    'chart bar btn
    Private Sub dovregardeshamaliat_btn_bar_Click(sender As Object, e As EventArgs) Handles dovregardeshamaliat_btn_bar.Click
        chart_type_bar(dovregardeshamaliat_chart)
    End Sub
    'dovregardeshamaliat_comp_SelectedIndexChanged Event
    Private Sub dovregardeshamaliat_comp_SelectedIndexChanged(sender As Object, e As Telerik.WinControls.UI.Data.PositionChangedEventArgs) Handles dovregardeshamaliat_comp.SelectedIndexChanged
        ' The caption test must match this tab's page text exactly, or changing the selector will
        ' not refetch.
        If pages.SelectedPage.Text = "دوره گردش عملیات" Then
            fetch_nesbat_dovregardeshamaliat()
        End If
    End Sub
    'export chart 
    Private Sub dovregardeshamaliat_btn_chart_exp_Click(sender As Object, e As EventArgs) Handles dovregardeshamaliat_btn_chart_exp.Click
        export_chart(dovregardeshamaliat_chart)
    End Sub
    'dovregardeshamaliat_btn_excel_exp_Click
    Private Sub dovregardeshamaliat_btn_excel_exp_Click(sender As Object, e As EventArgs) Handles dovregardeshamaliat_btn_excel_exp.Click
        Try
            ' Create new SaveFileDialog
            Dim saveDialog As New SaveFileDialog
            ' Set the filter to only accept xls files
            saveDialog.Filter = "Excel (*.xls)|*.xls"
            ' If the dialog result is OK
            If saveDialog.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                'Change Text and Value of Progress
                export_progress.Text = "Exporting to Excel..."
                ' This tab's export fills the same shared ExportParamObj and progress control as
                ' the other tab's export.
                export_progress.Value1 = 0
                'show export progress
                export_progress.Visible = True
                'set grid font
                dovregardeshamaliat_grid.Font = New Font("B Nazanin", 12, FontStyle.Regular)
                'Set Text alignment of all Columns to right
                For counter As Integer = 0 To dovregardeshamaliat_grid.Columns.Count - 1
                    dovregardeshamaliat_grid.MasterTemplate.Columns(counter).TextAlignment = ContentAlignment.MiddleRight
                Next
                'make threads for export
                Dim ExportThread As New System.Threading.Thread(AddressOf RunExportToExcelML)
                'Assign Parameters 
                ExportParamObj.path = saveDialog.FileName
                ExportParamObj.title = "دوره گردش عملیات " + dovregardeshamaliat_comp.Text
                ExportParamObj.grid = dovregardeshamaliat_grid
                ExportParamObj.progress = export_progress
                'Start thread
                ExportThread.Start(ExportParamObj)
            End If
        Catch ex As Exception
            Logwrite("err: Please See dovregardeshamaliat_btn_excel_exp_Click Sub")
        End Try
    End Sub
    ' formula sys btn
    Private Sub dovregardeshamaliat_lb_formula_Click(sender As Object, e As EventArgs) Handles dovregardeshamaliat_lb_formula.Click
        Get_formula("dovregardeshamaliat")
    End Sub
    'axis align btn
    Private Sub dovregardeshamaliat_btn_align_Click(sender As Object, e As EventArgs) Handles dovregardeshamaliat_btn_align.Click
        RTL_LTR_Axis(dovregardeshamaliat_chart)
    End Sub
#End Region

#Region "   Help labels Handlers    "
    '' switch to help page  1
    Private Sub lb_pic_help1_Click(sender As Object, e As EventArgs) Handles lb_pic_help1.Click
        ' Help labels select pages by index (1, 2 and 9), so reordering the pages changes where
        ' they lead.
        pages.SelectedPage = pages.Pages(1)
    End Sub
    '' switch to help page  2
    Private Sub lb_pic_help2_Click(sender As Object, e As EventArgs) Handles lb_pic_help2.Click
        pages.SelectedPage = pages.Pages(2)
    End Sub
    '' switch to help page  3
    Private Sub lb_pic_help3_Click(sender As Object, e As EventArgs) Handles lb_pic_help3.Click
        pages.SelectedPage = pages.Pages(9)
    End Sub
#End Region


    ''' <summary>
    ''' CellFormatting fires for each cell as it is painted. Index 10 of both
    ''' UI_GridFormatting_active and CellFormattingSubName_error belongs to this grid.
    ''' </summary>
    Private Sub soodeharsahm_grid_CellFormatting(sender As Object, e As CellFormattingEventArgs) Handles soodeharsahm_grid.CellFormatting
        Try
            If UI_GridFormatting_active(10) Then
                ' Row 0 and column 0 are left as they are; every other cell is parsed as a number
                ' and reformatted.
                If e.CellElement.ColumnIndex > 0 And e.CellElement.RowIndex > 0 Then
                    ' NumberStyles.Any with the current culture also accepts text that already has
                    ' separators. For example, "1234567.6" shows as 1,234,568 under comma grouping
                    ' and parses again on the next paint.
                    e.CellElement.Value = Format(Double.Parse(e.CellElement.Value.ToString, Globalization.NumberStyles.Any), "N0")
                End If
            End If
        Catch
            ' An empty or non-numeric cell leaves its value unchanged and sets this grid's error
            ' flag. Nothing here clears that flag.
            CellFormattingSubName_error(10) = True
        End Try
    End Sub

    ''' <summary>
    ''' Same formatting as the other grids, driven by index 11 of the activation and error arrays.
    ''' </summary>
    Private Sub jaryannaghdiharsahm_grid_CellFormatting(sender As Object, e As CellFormattingEventArgs) Handles jaryannaghdiharsahm_grid.CellFormatting
        Try
            If UI_GridFormatting_active(11) Then
                If e.CellElement.ColumnIndex > 0 And e.CellElement.RowIndex > 0 Then
                    e.CellElement.Value = Format(Double.Parse(e.CellElement.Value.ToString, Globalization.NumberStyles.Any), "N0")
                End If
            End If
        Catch
            CellFormattingSubName_error(11) = True
        End Try
    End Sub

    ''' <summary>
    ''' Same formatting, driven by index 12 of the activation and error arrays.
    ''' </summary>
    Private Sub motevasethesabbestankaran_grid_CellFormatting(sender As Object, e As CellFormattingEventArgs) Handles motevasethesabbestankaran_grid.CellFormatting
        Try
            If UI_GridFormatting_active(12) Then
                If e.CellElement.ColumnIndex > 0 And e.CellElement.RowIndex > 0 Then
                    e.CellElement.Value = Format(Double.Parse(e.CellElement.Value.ToString, Globalization.NumberStyles.Any), "N0")
                End If
            End If
        Catch
            CellFormattingSubName_error(12) = True
        End Try
    End Sub

    ''' <summary>
    ''' Same formatting, driven by index 13 of the activation and error arrays.
    ''' </summary>
    Private Sub sarmayedargardeshmo_grid_CellFormatting(sender As Object, e As CellFormattingEventArgs) Handles sarmayedargardeshmo_grid.CellFormatting
        Try
            If UI_GridFormatting_active(13) Then
                If e.CellElement.ColumnIndex > 0 And e.CellElement.RowIndex > 0 Then
                    e.CellElement.Value = Format(Double.Parse(e.CellElement.Value.ToString, Globalization.NumberStyles.Any), "N0")
                End If
            End If
        Catch
            CellFormattingSubName_error(13) = True
        End Try
    End Sub
    ''' <summary>
    ''' Appends one line to StartupPath\logs\Log-yyyy-MM-dd.txt, a new file per calendar day.
    ''' AppendText creates the file but not the logs folder. Any failure is swallowed, so logging
    ''' never throws back into a caller's Catch.
    ''' </summary>
    Private Sub Logwrite(ByVal err As String)
        Try
            Dim curr_dir As String
            Dim logpath As String
            curr_dir = System.Windows.Forms.Application.StartupPath & "\logs\"
            logpath = curr_dir & "Log-" & DateTime.Today.ToString("yyyy-MM-dd") & ".txt"
            Using sw As StreamWriter = File.AppendText(logpath)
                sw.WriteLine(err)
            End Using
        Catch
        End Try
    End Sub
    Private Sub btnsettings_Click(sender As Object, e As EventArgs) Handles btnsettings.Click
        Try
            ' Each click creates and shows a new, non-modal settings form.
            Dim settings_ As New settings
            settings_.Show()
        Catch
            Logwrite("err: Please See UI_cellformating_check sub")
        End Try
    End Sub
    ''' <summary>
    ''' Fills UI_GridFormatting_active from 0 to 14 using the settings string. The CellFormatting
    ''' handlers read these flags by index.
    ''' </summary>
    Public Sub UI_cellformating_check()
        Try
            Dim settings_ As New settings
            Dim active_status As String = settings_.is_active_cellFormating()

            ' Its length is the field count of the settings string.
            Dim str_arr() As String = active_status.Split(";"c)
            ' Fields 0 to 14 are read, so the string needs at least 15 ';'-separated fields. With
            ' fewer, an out-of-range index ends the loop, flags already set keep their new values,
            ' and the error is logged.
            For counter As Integer = 0 To 14
                ' Only the exact text "1" turns a flag on; "0", "true", " 1" or an empty field all
                ' give False. For example, "1;0;..." sets flag 0 on and flag 1 off.
                If str_arr(counter) = "1" Then
                    UI_GridFormatting_active(counter) = True
                Else
                    UI_GridFormatting_active(counter) = False
                End If
            Next
            ' The settings form is created only to read the string and is disposed once the flags
            ' are copied.
            settings_.Dispose()
        Catch
            Logwrite("err: Please See UI_cellformating_check sub")
        End Try
    End Sub

    ''' <summary>
    ''' Hovering over the background shows all eight cell buttons and clears their images. Any error
    ''' is ignored.
    ''' </summary>
    Private Sub cellbtnbg_MouseEnter(sender As Object, e As EventArgs) Handles cellbtnbg.MouseEnter
        Try
            celbtn0.Visible = True
            celbtn1.Visible = True
            celbtn2.Visible = True
            celbtn3.Visible = True
            celbtn4.Visible = True
            celbtn5.Visible = True
            celbtn6.Visible = True
            celbtn7.Visible = True

            celbtn0.Image = Nothing
            celbtn1.Image = Nothing
            celbtn2.Image = Nothing
            celbtn3.Image = Nothing
            celbtn4.Image = Nothing
            celbtn5.Image = Nothing
            celbtn6.Image = Nothing
            celbtn7.Image = Nothing
        Catch

        End Try
    End Sub
End Class
