' Builds the report pages for three bankruptcy-index ratios from the nesbat_mali table (working
' capital to assets, retained earnings to assets, and their sum) and wires up each page's buttons.
' Each fetch routine reads one ratio column for Company_ID, filtered to the periods ticked in the
' header row of nesbathagrid. It shows the result as a transposed grid and as a chart sorted by
' period. The routines share the form-level con, strSql, Company_ID, nesbathagrid and pages. The
' Excel export handlers fill the shared ExportParamObj and export_progress, then hand them to
' RunExportToExcelML on a new thread.
Imports System.Data.OleDb
Imports System.Drawing.Printing
Imports System.Management
Imports System.Threading
Imports Telerik.Charting
Imports Telerik.WinControls
Imports Telerik.WinControls.Data
Imports Telerik.WinControls.Enumerations
Imports Telerik.WinControls.Themes
Imports Telerik.WinControls.UI

Partial Public Class Dashboard
    Inherits Telerik.WinControls.UI.RadForm
#Region "Decalration"
#End Region
    '''''''''''''''''''''''''''
#Region "Altmen"
#Region "Altmen_sarmayedargardeshbedaraiealtmen"
#Region "fetch_nesbat_sarmayedargardeshbedaraiealtmen"
    ''' <summary>
    ''' Loads the working-capital-to-assets ratio into its grid and chart. The connection must be
    ''' closed on entry, because con.Open below fails on an already open connection. The grid gets
    ''' TransposeTBL's copy of the rows, while the chart binds a descending DataView over the
    ''' original table, so the two views come from the same fill. Any failure, including one while
    ''' styling the chart, ends in the Catch, which closes the connection and shows a generic error.
    ''' </summary>
    Private Sub fetch_nesbat_sarmayedargardeshbedaraiealtmen()
        Dim ds As New DataSet
        Dim da As New OleDbDataAdapter
        Try
            Dim periodFilter As String = Nothing
            Dim periods As New List(Of String)
            Dim i As Integer
            ' Scans every column of nesbathagrid's first row, where each cell carries a period
            ' label in Value and a selection flag in Tag.
            For i = 0 To nesbathagrid.Columns.Count - 1
                ' Only cells whose Tag compares equal to True are included, so a cell with no Tag
                ' contributes no period.
                If nesbathagrid.Rows(0).Cells(i).Tag = True Then
                    ' The first selected period starts the filter, and each later one is joined
                    ' with OR. For example, three ticked periods produce "financial_period=? OR
                    ' financial_period=? OR financial_period=?".
                    If periodFilter <> Nothing Then
                        periodFilter = periodFilter & " OR financial_period=?"
                    Else
                        periodFilter = periodFilter & " financial_period=?"
                    End If
                    ' Appending "" turns the cell value into a string before it is stored as a
                    ' parameter value, in the same order as its placeholder.
                    periods.Add(nesbathagrid.Rows(0).Cells(i).Value & "")
                End If
            Next
            ' With at least one period ticked, the OR list is wrapped in parentheses so that it
            ' stays bound to the company_id condition. With none ticked, every period of the
            ' company is returned. Both forms order by financial_period ascending.
            If periodFilter <> Nothing Then
                strSql = "SELECT financial_period,altmen_sarmayedargardesh_be_daraei FROM nesbat_mali WHERE company_id=" + Company_ID.ToString() + " AND (" + periodFilter + " ) order by financial_period"
            Else
                strSql = "SELECT financial_period,altmen_sarmayedargardesh_be_daraei FROM nesbat_mali WHERE company_id=" + Company_ID.ToString() + " order by financial_period"
            End If

            ' The connection is opened explicitly and closed right after Fill, so it is not left
            ' open while the grid and chart are built.
            con.Open()
            da = New OleDbDataAdapter(strSql, con)
            For Each period As String In periods
                ' OleDb ignores the "?" names and binds parameters by position. Values must be
                ' added in the same order the placeholders were appended to periodFilter, and the
                ' single loop above keeps the two aligned. For example, two ticked periods
                ' give " financial_period=? OR financial_period=?" and two parameters in that
                ' same order.
                da.SelectCommand.Parameters.AddWithValue("?", period)
            Next
            ' The DataSet is local to this call, so Clear only guarantees that Tables(0) holds
            ' just this fill's rows.
            ds.Clear()
            da.Fill(ds, "sarmayedargardeshbedaraiealtmen")
            con.Close()
            ' The grid shows periods as columns. Row 0 of the transposed table is then used below
            ' to label the columns.
            Dim transposedTable As DataTable = TransposeTBL(ds.Tables(0))
            sarmayedargardeshbedaraiealtmen_grid.DataSource = transposedTable
            ' Every column gets a minimum width of 150, and the first column gets 220. Each header
            ' is copied from that column's first-row cell, so the grid must contain at least one
            ' row, or this line throws into the Catch.
            For i = 0 To sarmayedargardeshbedaraiealtmen_grid.Columns.Count - 1
                sarmayedargardeshbedaraiealtmen_grid.Columns(i).MinWidth = 150
                If i = 0 Then
                    sarmayedargardeshbedaraiealtmen_grid.Columns(i).MinWidth = 220
                End If
                sarmayedargardeshbedaraiealtmen_grid.Columns(i).HeaderText = sarmayedargardeshbedaraiealtmen_grid.Rows(0).Cells(i).Value.ToString
            Next
            ' Clears the previous binding so that series and items from an earlier company or
            ' period selection do not carry over into the new bind.
            sarmayedargardeshbedaraiealtmen_chart.DataSource = Nothing
            sarmayedargardeshbedaraiealtmen_chart.Series.ClearDataBoundState()
            ' The chart is fed newest period first, while the SQL and the grid are in ascending
            ' order.
            Dim dv As New DataView(ds.Tables(0))
            dv.Sort = "financial_period DESC"
            sarmayedargardeshbedaraiealtmen_chart.ChartTitle.TextBlock.Text = "نسبت سرمایه در گردش به دارایی ( شاخص ورشکستگی آلتمن) " & sarmayedargardeshbedaraiealtmen_comp.Text
            ' The labels column and the X-axis data-labels column both point at financial_period,
            ' so the category labels come from the period values rather than from row indexes.
            sarmayedargardeshbedaraiealtmen_chart.DataManager.DataSource = dv
            sarmayedargardeshbedaraiealtmen_chart.DataManager.LabelsColumn = "financial_period"
            sarmayedargardeshbedaraiealtmen_chart.Series(0).Name = "altmen_sarmayedargardesh_be_daraei"
            sarmayedargardeshbedaraiealtmen_chart.PlotArea.XAxis.DataLabelsColumn = "financial_period"
            ' Rotates the X-axis period labels to 300 degrees so that long labels do not overlap.
            ' The 20% bottom and left margins below leave room for them and for the Y-axis values.
            sarmayedargardeshbedaraiealtmen_chart.PlotArea.XAxis.Appearance.LabelAppearance.RotationAngle = 300
            sarmayedargardeshbedaraiealtmen_chart.PlotArea.YAxis.Visible = Telerik.Charting.Styles.ChartAxisVisibility.[True]
            sarmayedargardeshbedaraiealtmen_chart.PlotArea.YAxis2.Visible = Telerik.Charting.Styles.ChartAxisVisibility.[False]
            sarmayedargardeshbedaraiealtmen_chart.PlotArea.Appearance.Dimensions.Margins.Bottom = Telerik.Charting.Styles.Unit.Percentage(20)
            sarmayedargardeshbedaraiealtmen_chart.PlotArea.Appearance.Dimensions.Margins.Left = Telerik.Charting.Styles.Unit.Percentage(20)
            ' The series only has its items after DataBind, so the label visibility and the item
            ' count check must come after this call.
            sarmayedargardeshbedaraiealtmen_chart.DataBind()
            sarmayedargardeshbedaraiealtmen_chart.Series(0).Appearance.ShowLabels = True
            sarmayedargardeshbedaraiealtmen_chart.Series(0).Appearance.LabelAppearance.Visible = True
            ' Bar width depends on how many periods were bound. For example, 4 periods give a
            ' fixed 15% width, while 8 periods set 0, leaving the width to the chart.
            If sarmayedargardeshbedaraiealtmen_chart.Series(0).Items.Count < 6 Then
                sarmayedargardeshbedaraiealtmen_chart.Series(0).Appearance.BarWidthPercent = 15
            Else
                sarmayedargardeshbedaraiealtmen_chart.Series(0).Appearance.BarWidthPercent = 0D
            End If
            ' Shared chart styling is applied last, after binding and series appearance, so that
            ' it acts on the final series.
            chart_line_setting(sarmayedargardeshbedaraiealtmen_chart)
            Me.sarmayedargardeshbedaraiealtmen_chart.Update()
        Catch ex As Exception
            ' Closes the connection left open if Open or Fill failed. The user sees a generic
            ' message, and only the routine name is logged, not the exception.
            con.Close()
            RadMessageBox.Show(Me, "خطایی رخ داده لطفا دوباره امتحان کنید", "خطا", MessageBoxButtons.OK, RadMessageIcon.Error)
            Logwrite("err: Please See fetch_nesbat_sarmayedargardeshbedaraiealtmen Sub")
        End Try

    End Sub
#End Region
#Region "sarmayedargardeshbedaraiealtmen_btn_color_Click"
    ''' <summary>
    ''' The color, pie, line, bar, chart-export and align buttons each pass this page's chart to a
    ''' shared helper. The same pattern repeats for the other ratios.
    ''' </summary>
    Private Sub sarmayedargardeshbedaraiealtmen_btn_color_Click(sender As System.Object, e As System.EventArgs) Handles sarmayedargardeshbedaraiealtmen_btn_color.Click
        Call chart_color(sarmayedargardeshbedaraiealtmen_chart)
    End Sub
#End Region
#Region "sarmayedargardeshbedaraiealtmen_btn_pie_Click"
    Private Sub sarmayedargardeshbedaraiealtmen_btn_pie_Click(sender As System.Object, e As System.EventArgs) Handles sarmayedargardeshbedaraiealtmen_btn_pie.Click
        Call chart_type_pie(sarmayedargardeshbedaraiealtmen_chart)
    End Sub
#End Region
#Region "sarmayedargardeshbedaraiealtmen_btn_line_Click"
    Private Sub sarmayedargardeshbedaraiealtmen_btn_line_Click(sender As System.Object, e As System.EventArgs) Handles sarmayedargardeshbedaraiealtmen_btn_line.Click
        Call chart_type_line(sarmayedargardeshbedaraiealtmen_chart)
    End Sub
#End Region
#Region "sarmayedargardeshbedaraiealtmen_btn_bar_Click"
    Private Sub sarmayedargardeshbedaraiealtmen_btn_bar_Click(sender As System.Object, e As System.EventArgs) Handles sarmayedargardeshbedaraiealtmen_btn_bar.Click
        Call chart_type_bar(sarmayedargardeshbedaraiealtmen_chart)
    End Sub
#End Region
#Region "sarmayedargardeshbedaraiealtmen_comp_SelectedIndexChanged"
    ''' <summary>
    ''' Reloads the ratio when the company selection changes, but only while this ratio's page is
    ''' the selected one. The text below must match the page title exactly, or the reload never
    ''' runs.
    ''' </summary>
    Private Sub sarmayedargardeshbedaraiealtmen_comp_SelectedIndexChanged(ByVal sender As Object, ByVal e As Telerik.WinControls.UI.Data.PositionChangedEventArgs) Handles sarmayedargardeshbedaraiealtmen_comp.SelectedIndexChanged
        If pages.SelectedPage.Text = "نسبت سرمایه در گردش به دارایی ( شاخص ورشکستگی آلتمن)" Then
            Call fetch_nesbat_sarmayedargardeshbedaraiealtmen()
        End If
    End Sub
#End Region
#Region "sarmayedargardeshbedaraiealtmen_btn_chart_exp_Click"
    Private Sub sarmayedargardeshbedaraiealtmen_btn_chart_exp_Click(sender As System.Object, e As System.EventArgs) Handles sarmayedargardeshbedaraiealtmen_btn_chart_exp.Click
        Call export_chart(sarmayedargardeshbedaraiealtmen_chart)
    End Sub
#End Region
#Region "sarmayedargardeshbedaraiealtmen_btn_excel_exp_Click"
    ''' <summary>
    ''' Exports the grid to an .xls file chosen by the user. The grid's font and column alignment
    ''' are changed before export, and they stay changed on screen afterwards.
    ''' </summary>
    Private Sub sarmayedargardeshbedaraiealtmen_btn_excel_exp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sarmayedargardeshbedaraiealtmen_btn_excel_exp.Click
        Try
            Dim saveDialog As New SaveFileDialog()
            saveDialog.Filter = "Excel (*.xls)|*.xls"
            If saveDialog.ShowDialog(Me) = DialogResult.OK Then
                export_progress.Text = "Exporting to Excel..."
                export_progress.Value1 = 0
                export_progress.Visible = True
                ' Sets the font and the right alignment on the live grid before the export thread
                ' starts, so the exported cells pick up this formatting.
                sarmayedargardeshbedaraiealtmen_grid.Font = New Font("B Nazanin", 12, FontStyle.Regular)
                Dim i As Integer = 0
                For i = 0 To sarmayedargardeshbedaraiealtmen_grid.Columns.Count - 1
                    sarmayedargardeshbedaraiealtmen_grid.MasterTemplate.Columns(i).TextAlignment = ContentAlignment.MiddleRight
                Next
                ' The export runs on a background thread so that the form stays responsive.
                ' RunExportToExcelML receives ExportParamObj, the grid control itself and the
                ' progress bar.
                Dim exportThread As New Thread(AddressOf RunExportToExcelML)
                ' ExportParamObj is a single shared object. Its fields are overwritten here just
                ' before Start, so a second export started from any page replaces the values in
                ' that same object.
                ExportParamObj.path = saveDialog.FileName
                ExportParamObj.title = "نسبت سرمایه در گردش به دارایی ( شاخص ورشکستگی آلتمن) " & sarmayedargardeshbedaraiealtmen_comp.Text
                ExportParamObj.grid = sarmayedargardeshbedaraiealtmen_grid
                ExportParamObj.progress = export_progress
                exportThread.Start(ExportParamObj)
            End If
        Catch ex As Exception
            ' Only a log line is written on failure, with no message to the user, unlike the fetch
            ' routine.
            Logwrite("err: Please See sarmayedargardeshbedaraiealtmen_btn_excel_exp_Click Sub")
        End Try

    End Sub
#End Region
#Region "sarmayedargardeshbedaraiealtmen_lb_formula_Click"
    ''' <summary>
    ''' Passes this ratio's key to Get_formula, which looks up what to show by that string.
    ''' </summary>
    Private Sub sarmayedargardeshbedaraiealtmen_lb_formula_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sarmayedargardeshbedaraiealtmen_lb_formula.Click
        Call Get_formula("sarmayedargardeshbedaraiealtmen")
    End Sub
#End Region
#Region "sarmayedargardeshbedaraiealtmen_btn_align_Click"
    Private Sub sarmayedargardeshbedaraiealtmen_btn_align_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sarmayedargardeshbedaraiealtmen_btn_align.Click
        Call RTL_LTR_Axis(sarmayedargardeshbedaraiealtmen_chart)
    End Sub
#End Region
#End Region
#Region "Altmen_soodeanbashtebedaraiealtmen"
#Region "fetch_nesbat_soodeanbashtebedaraiealtmen"
    ''' <summary>
    ''' Loads the retained-earnings-to-assets ratio. It follows the same steps as the
    ''' working-capital routine, differing only in the selected column, the table name, the controls
    ''' and the chart title.
    ''' </summary>
    Private Sub fetch_nesbat_soodeanbashtebedaraiealtmen()
        Dim ds As New DataSet
        Dim da As New OleDbDataAdapter
        Try
            Dim periodFilter As String = Nothing
            Dim periods As New List(Of String)
            Dim i As Integer
            ' Builds the OR list of "?" placeholders and, in step with it, the list of period
            ' values, one per ticked cell in the first row of nesbathagrid.
            For i = 0 To nesbathagrid.Columns.Count - 1
                If nesbathagrid.Rows(0).Cells(i).Tag = True Then
                    If periodFilter <> Nothing Then
                        periodFilter = periodFilter & " OR financial_period=?"
                    Else
                        periodFilter = periodFilter & " financial_period=?"
                    End If
                    periods.Add(nesbathagrid.Rows(0).Cells(i).Value & "")
                End If
            Next
            If periodFilter <> Nothing Then
                strSql = "SELECT financial_period,altmen_soodeanbashte_be_daraei FROM nesbat_mali WHERE company_id=" + Company_ID.ToString() + " AND (" + periodFilter + " ) order by financial_period"
            Else
                strSql = "SELECT financial_period,altmen_soodeanbashte_be_daraei FROM nesbat_mali WHERE company_id=" + Company_ID.ToString() + " order by financial_period"
            End If

            con.Open()
            da = New OleDbDataAdapter(strSql, con)
            ' Parameters are added in the order that periods was filled, matching the placeholder
            ' order in periodFilter. The "?" name plays no part in binding.
            For Each period As String In periods
                da.SelectCommand.Parameters.AddWithValue("?", period)
            Next
            ds.Clear()
            da.Fill(ds, "soodeanbashtebedaraiealtmen")
            con.Close()
            Dim transposedTable As DataTable = TransposeTBL(ds.Tables(0))
            soodeanbashtebedaraiealtmen_grid.DataSource = transposedTable
            For i = 0 To soodeanbashtebedaraiealtmen_grid.Columns.Count - 1
                soodeanbashtebedaraiealtmen_grid.Columns(i).MinWidth = 150
                If i = 0 Then
                    soodeanbashtebedaraiealtmen_grid.Columns(i).MinWidth = 220
                End If
                soodeanbashtebedaraiealtmen_grid.Columns(i).HeaderText = soodeanbashtebedaraiealtmen_grid.Rows(0).Cells(i).Value.ToString
            Next
            soodeanbashtebedaraiealtmen_chart.DataSource = Nothing
            soodeanbashtebedaraiealtmen_chart.Series.ClearDataBoundState()
            Dim dv As New DataView(ds.Tables(0))
            dv.Sort = "financial_period DESC"
            soodeanbashtebedaraiealtmen_chart.ChartTitle.TextBlock.Text = "نسبت سود انباشته به دارایی (شاخص ورشکستگی آلتمن) " & soodeanbashtebedaraiealtmen_comp.Text
            soodeanbashtebedaraiealtmen_chart.DataManager.DataSource = dv
            soodeanbashtebedaraiealtmen_chart.DataManager.LabelsColumn = "financial_period"
            soodeanbashtebedaraiealtmen_chart.Series(0).Name = "altmen_soodeanbashte_be_daraei"
            soodeanbashtebedaraiealtmen_chart.PlotArea.XAxis.DataLabelsColumn = "financial_period"
            soodeanbashtebedaraiealtmen_chart.PlotArea.XAxis.Appearance.LabelAppearance.RotationAngle = 300
            soodeanbashtebedaraiealtmen_chart.PlotArea.YAxis.Visible = Telerik.Charting.Styles.ChartAxisVisibility.[True]
            soodeanbashtebedaraiealtmen_chart.PlotArea.YAxis2.Visible = Telerik.Charting.Styles.ChartAxisVisibility.[False]
            soodeanbashtebedaraiealtmen_chart.PlotArea.Appearance.Dimensions.Margins.Bottom = Telerik.Charting.Styles.Unit.Percentage(20)
            soodeanbashtebedaraiealtmen_chart.PlotArea.Appearance.Dimensions.Margins.Left = Telerik.Charting.Styles.Unit.Percentage(20)
            soodeanbashtebedaraiealtmen_chart.DataBind()
            soodeanbashtebedaraiealtmen_chart.Series(0).Appearance.ShowLabels = True
            soodeanbashtebedaraiealtmen_chart.Series(0).Appearance.LabelAppearance.Visible = True
            ' With fewer than 6 bound periods the bars get a 15% width. From 6 periods up, the
            ' width is set to 0.
            If soodeanbashtebedaraiealtmen_chart.Series(0).Items.Count < 6 Then
                soodeanbashtebedaraiealtmen_chart.Series(0).Appearance.BarWidthPercent = 15
            Else
                soodeanbashtebedaraiealtmen_chart.Series(0).Appearance.BarWidthPercent = 0D
            End If
            chart_line_setting(soodeanbashtebedaraiealtmen_chart)
            Me.soodeanbashtebedaraiealtmen_chart.Update()
        Catch ex As Exception
            ' Closes the shared connection so that the next fetch from any page can open it again.
            con.Close()
            RadMessageBox.Show(Me, "خطایی رخ داده لطفا دوباره امتحان کنید", "خطا", MessageBoxButtons.OK, RadMessageIcon.Error)
            Logwrite("err: Please See fetch_nesbat_soodeanbashtebedaraiealtmen Sub")
        End Try

    End Sub
#End Region
#Region "soodeanbashtebedaraiealtmen_btn_color_Click"
    Private Sub soodeanbashtebedaraiealtmen_btn_color_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles soodeanbashtebedaraiealtmen_btn_color.Click
        Call chart_color(soodeanbashtebedaraiealtmen_chart)
    End Sub
#End Region
#Region "soodeanbashtebedaraiealtmen_btn_pie_Click"
    Private Sub soodeanbashtebedaraiealtmen_btn_pie_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles soodeanbashtebedaraiealtmen_btn_pie.Click
        Call chart_type_pie(soodeanbashtebedaraiealtmen_chart)
    End Sub
#End Region
#Region "soodeanbashtebedaraiealtmen_btn_line_Click"
    Private Sub soodeanbashtebedaraiealtmen_btn_line_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles soodeanbashtebedaraiealtmen_btn_line.Click
        Call chart_type_line(soodeanbashtebedaraiealtmen_chart)
    End Sub
#End Region
#Region "soodeanbashtebedaraiealtmen_btn_bar_Click"
    Private Sub soodeanbashtebedaraiealtmen_btn_bar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles soodeanbashtebedaraiealtmen_btn_bar.Click
        Call chart_type_bar(soodeanbashtebedaraiealtmen_chart)
    End Sub
#End Region
#Region "soodeanbashtebedaraiealtmen_comp_SelectedIndexChanged"
    ''' <summary>
    ''' Refetches only when the retained-earnings page is showing, compared by its exact title text.
    ''' </summary>
    Private Sub soodeanbashtebedaraiealtmen_comp_SelectedIndexChanged(ByVal sender As Object, ByVal e As Telerik.WinControls.UI.Data.PositionChangedEventArgs) Handles soodeanbashtebedaraiealtmen_comp.SelectedIndexChanged
        If pages.SelectedPage.Text = "نسبت سود انباشته به دارایی (شاخص ورشکستگی آلتمن)" Then
            Call fetch_nesbat_soodeanbashtebedaraiealtmen()
        End If
    End Sub
#End Region
#Region "soodeanbashtebedaraiealtmen_btn_chart_exp_Click"
    Private Sub soodeanbashtebedaraiealtmen_btn_chart_exp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles soodeanbashtebedaraiealtmen_btn_chart_exp.Click
        Call export_chart(soodeanbashtebedaraiealtmen_chart)
    End Sub
#End Region
#Region "soodeanbashtebedaraiealtmen_btn_excel_exp_Click"
    ''' <summary>
    ''' Sets this grid's font and alignment, then reuses the shared ExportParamObj and progress bar
    ''' to start a background Excel export of this grid under this ratio's title.
    ''' </summary>
    Private Sub soodeanbashtebedaraiealtmen_btn_excel_exp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles soodeanbashtebedaraiealtmen_btn_excel_exp.Click
        Try
            Dim saveDialog As New SaveFileDialog()
            saveDialog.Filter = "Excel (*.xls)|*.xls"
            If saveDialog.ShowDialog(Me) = DialogResult.OK Then
                export_progress.Text = "Exporting to Excel..."
                export_progress.Value1 = 0
                export_progress.Visible = True
                soodeanbashtebedaraiealtmen_grid.Font = New Font("B Nazanin", 12, FontStyle.Regular)
                Dim i As Integer = 0
                For i = 0 To soodeanbashtebedaraiealtmen_grid.Columns.Count - 1
                    soodeanbashtebedaraiealtmen_grid.MasterTemplate.Columns(i).TextAlignment = ContentAlignment.MiddleRight
                Next
                Dim exportThread As New Thread(AddressOf RunExportToExcelML)
                ExportParamObj.path = saveDialog.FileName
                ExportParamObj.title = "نسبت سود انباشته به دارایی (شاخص ورشکستگی آلتمن) " & soodeanbashtebedaraiealtmen_comp.Text
                ExportParamObj.grid = soodeanbashtebedaraiealtmen_grid
                ExportParamObj.progress = export_progress
                exportThread.Start(ExportParamObj)
            End If
        Catch ex As Exception
            Logwrite("err: Please See soodeanbashtebedaraiealtmen_btn_excel_exp_Click Sub")
        End Try

    End Sub
#End Region
#Region "soodeanbashtebedaraiealtmen_lb_formula_Click"
    Private Sub soodeanbashtebedaraiealtmen_lb_formula_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles soodeanbashtebedaraiealtmen_lb_formula.Click
        Call Get_formula("soodeanbashtebedaraiealtmen")
    End Sub
#End Region
#Region "soodeanbashtebedaraiealtmen_btn_align_Click"
    Private Sub soodeanbashtebedaraiealtmen_btn_align_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles soodeanbashtebedaraiealtmen_btn_align.Click
        Call RTL_LTR_Axis(soodeanbashtebedaraiealtmen_chart)
    End Sub
#End Region
#End Region
#Region "Altmen_Sum"

#Region "fetch_nesbat_sumaltmen"
    ''' <summary>
    ''' Loads the summed index column, altmen_jam. The period filter, positional parameters,
    ''' transpose, descending chart view and bar-width rule are the same as in the two ratio
    ''' routines above.
    ''' </summary>
    Private Sub fetch_nesbat_sumaltmen()
        Dim ds As New DataSet
        Dim da As New OleDbDataAdapter
        Try
            Dim periodFilter As String = Nothing
            Dim periods As New List(Of String)
            Dim i As Integer
            For i = 0 To nesbathagrid.Columns.Count - 1
                If nesbathagrid.Rows(0).Cells(i).Tag = True Then
                    If periodFilter <> Nothing Then
                        periodFilter = periodFilter & " OR financial_period=?"
                    Else
                        periodFilter = periodFilter & " financial_period=?"
                    End If
                    periods.Add(nesbathagrid.Rows(0).Cells(i).Value & "")
                End If
            Next
            If periodFilter <> Nothing Then
                strSql = "SELECT financial_period,altmen_jam FROM nesbat_mali WHERE company_id=" + Company_ID.ToString() + " AND (" + periodFilter + " ) order by financial_period"
            Else
                strSql = "SELECT financial_period,altmen_jam FROM nesbat_mali WHERE company_id=" + Company_ID.ToString() + " order by financial_period"
            End If

            con.Open()
            da = New OleDbDataAdapter(strSql, con)
            ' The parameter values must stay in the order of the periods list, because OleDb fills
            ' "?" placeholders by position.
            For Each period As String In periods
                da.SelectCommand.Parameters.AddWithValue("?", period)
            Next
            ds.Clear()
            da.Fill(ds, "sumaltmen")
            con.Close()
            Dim transposedTable As DataTable = TransposeTBL(ds.Tables(0))
            sumaltmen_grid.DataSource = transposedTable
            For i = 0 To sumaltmen_grid.Columns.Count - 1
                sumaltmen_grid.Columns(i).MinWidth = 150
                If i = 0 Then
                    sumaltmen_grid.Columns(i).MinWidth = 220
                End If
                sumaltmen_grid.Columns(i).HeaderText = sumaltmen_grid.Rows(0).Cells(i).Value.ToString
            Next
            sumaltmen_chart.DataSource = Nothing
            sumaltmen_chart.Series.ClearDataBoundState()
            Dim dv As New DataView(ds.Tables(0))
            dv.Sort = "financial_period DESC"
            sumaltmen_chart.ChartTitle.TextBlock.Text = "جمع شاخص ورشکستگی آلتمن " & sumaltmen_comp.Text
            sumaltmen_chart.DataManager.DataSource = dv
            sumaltmen_chart.DataManager.LabelsColumn = "financial_period"
            sumaltmen_chart.Series(0).Name = "altmen_jam"
            sumaltmen_chart.PlotArea.XAxis.DataLabelsColumn = "financial_period"
            sumaltmen_chart.PlotArea.XAxis.Appearance.LabelAppearance.RotationAngle = 300
            sumaltmen_chart.PlotArea.YAxis.Visible = Telerik.Charting.Styles.ChartAxisVisibility.[True]
            sumaltmen_chart.PlotArea.YAxis2.Visible = Telerik.Charting.Styles.ChartAxisVisibility.[False]
            sumaltmen_chart.PlotArea.Appearance.Dimensions.Margins.Bottom = Telerik.Charting.Styles.Unit.Percentage(20)
            sumaltmen_chart.PlotArea.Appearance.Dimensions.Margins.Left = Telerik.Charting.Styles.Unit.Percentage(20)
            sumaltmen_chart.DataBind()
            sumaltmen_chart.Series(0).Appearance.ShowLabels = True
            sumaltmen_chart.Series(0).Appearance.LabelAppearance.Visible = True
            ' Example: 5 periods give a bar width of 15, and 6 or more set it to 0.
            If sumaltmen_chart.Series(0).Items.Count < 6 Then
                sumaltmen_chart.Series(0).Appearance.BarWidthPercent = 15
            Else
                sumaltmen_chart.Series(0).Appearance.BarWidthPercent = 0D
            End If
            chart_line_setting(sumaltmen_chart)
            Me.sumaltmen_chart.Update()
        Catch ex As Exception
            ' Closes the connection on any failure so that the next call's con.Open can succeed.
            con.Close()
            RadMessageBox.Show(Me, "خطایی رخ داده لطفا دوباره امتحان کنید", "خطا", MessageBoxButtons.OK, RadMessageIcon.Error)
            Logwrite("err: Please See fetch_nesbat_sumaltmen Sub")
        End Try

    End Sub
#End Region
#Region "sumaltmen_btn_color_Click"
    Private Sub sumaltmen_btn_color_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sumaltmen_btn_color.Click
        Call chart_color(sumaltmen_chart)
    End Sub
#End Region
#Region "sumaltmen_btn_pie_Click"
    Private Sub sumaltmen_btn_pie_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sumaltmen_btn_pie.Click
        Call chart_type_pie(sumaltmen_chart)
    End Sub
#End Region
#Region "sumaltmen_btn_line_Click"
    Private Sub sumaltmen_btn_line_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sumaltmen_btn_line.Click
        Call chart_type_line(sumaltmen_chart)
    End Sub
#End Region
#Region "sumaltmen_btn_bar_Click"
    Private Sub sumaltmen_btn_bar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sumaltmen_btn_bar.Click
        Call chart_type_bar(sumaltmen_chart)
    End Sub
#End Region
#Region "sumaltmen_comp_SelectedIndexChanged"
    ''' <summary>
    ''' Reloads the summed index only when the selected page's title equals this exact text.
    ''' </summary>
    Private Sub sumaltmen_comp_SelectedIndexChanged(ByVal sender As Object, ByVal e As Telerik.WinControls.UI.Data.PositionChangedEventArgs) Handles sumaltmen_comp.SelectedIndexChanged
        If pages.SelectedPage.Text = "جمع شاخص ورشکستگی آلتمن" Then
            Call fetch_nesbat_sumaltmen()
        End If
    End Sub
#End Region
#Region "sumaltmen_btn_chart_exp_Click"
    ''' <summary>
    ''' Exports the summed-index chart through the shared export_chart helper.
    ''' </summary>
    Private Sub sumaltmen_btn_chart_exp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sumaltmen_btn_chart_exp.Click
        Call export_chart(sumaltmen_chart)
    End Sub
#End Region

#End Region
#End Region
End Class
