' Fills three ratio pages of the dashboard, each showing one column of the nesbat_mali table for
' the current company as a grid and a chart, with buttons that restyle, export or explain them.
' Each page's fetch routine reads the period cells ticked in row 0 of nesbathagrid, queries the
' database through the shared con connection and strSql field, binds the result to the grid
' through TransposeTBL, and binds the untransposed rows to the chart. The chart buttons hand the
' page's chart to shared helpers such as chart_color, chart_type_bar and export_chart. The Excel
' buttons fill the shared ExportParamObj and run RunExportToExcelML on a worker thread.
Imports System.Data.OleDb
Imports Telerik.WinControls
Imports Telerik.WinControls.UI
Imports Telerik.WinControls.UI.Data
Imports Telerik.WinControls.Data
Imports Telerik.WinControls.Themes

Partial Public Class Dashboard
    Inherits Telerik.WinControls.UI.RadForm

#Region "doregardeshmavadvkalanimsakhte"
    ''' <summary>
    ''' Builds and shows this page's grid and chart for the column
    ''' faaliat_dovre_gardesh_mavad_kalaye_nimesakhte; the other two fetch routines follow the same
    ''' steps and differ only in the column, the table name in the DataSet, the controls and the
    ''' title.
    ''' </summary>
    Private Sub fetch_nesbat_doregardeshmavadvkalanimsakhte()
        Dim myDataSet As New DataSet()
        Dim myDataAdapter As New OleDbDataAdapter()

        Try
            ' periodFilter stays Nothing until the first ticked period is found, and the If
            ' Nothing branch below relies on that to choose the unfiltered query.
            Dim periodFilter As String = Nothing
            Dim periods As New List(Of String)
            Dim i As Integer
            ' A period counts as selected when the Tag of its cell in row 0 of nesbathagrid is
            ' True; the cell's Value is the text that is matched against financial_period.
            For i = 0 To nesbathagrid.Columns.Count - 1
                If nesbathagrid.Rows(0).Cells(i).Tag = True Then
                    ' VB treats a Nothing string as equal to "", so the first selected period adds
                    ' a bare placeholder and each later one is prefixed with OR. For example,
                    ' ticked cells P1 and P2 give " financial_period=? OR financial_period=?".
                    If periodFilter <> Nothing Then
                        periodFilter = periodFilter + " OR financial_period=?"
                    Else
                        periodFilter = periodFilter + " financial_period=?"
                    End If
                    ' OleDb parameters are positional, so each value is added to periods in the
                    ' same order its ? placeholder was appended. Reordering either loop would pair
                    ' values with the wrong placeholders.
                    periods.Add(Convert.ToString(nesbathagrid.Rows(0).Cells(i).Value))
                End If
            Next
            ' With no period ticked, every period stored for Company_ID is returned. Otherwise the
            ' OR chain is wrapped in parentheses so that it stays under the AND on company_id.
            If periodFilter = Nothing Then
                strSql = "SELECT financial_period,faaliat_dovre_gardesh_mavad_kalaye_nimesakhte FROM nesbat_mali WHERE company_id=" & Company_ID.ToString & " order by financial_period"
            Else
                strSql = "SELECT financial_period,faaliat_dovre_gardesh_mavad_kalaye_nimesakhte FROM nesbat_mali WHERE company_id=" & Company_ID.ToString & " AND (" & periodFilter & " ) order by financial_period"
            End If
            ' The connection is opened here and closed right after Fill, so nothing after that
            ' line needs the database.
            con.Open()
            myDataAdapter = New OleDbDataAdapter(strSql, con)
            For Each period As String In periods
                myDataAdapter.SelectCommand.Parameters.AddWithValue("?", period)
            Next
            myDataSet.Clear()
            myDataAdapter.Fill(myDataSet, "doregardeshmavadvkalanimsakhte")
            con.Close()

            ' The grid gets the table returned by TransposeTBL, while the chart below still uses
            ' the raw query rows.
            Dim transposedTable As DataTable = TransposeTBL(myDataSet.Tables(0))
            doregardeshmavadvkalanimsakhte_grid.DataSource = transposedTable
            ' Column 0 gets a wider minimum of 220 and every other column 150. Each header takes
            ' the text of that column's cell in the grid's first row.
            For i = 0 To doregardeshmavadvkalanimsakhte_grid.Columns.Count - 1
                doregardeshmavadvkalanimsakhte_grid.Columns(i).MinWidth = 150
                If i = 0 Then
                    doregardeshmavadvkalanimsakhte_grid.Columns(i).MinWidth = 220
                End If
                doregardeshmavadvkalanimsakhte_grid.Columns(i).HeaderText = doregardeshmavadvkalanimsakhte_grid.Rows(0).Cells(i).Value.ToString
            Next

            ' Clearing the data source and the series' bound state before rebinding keeps items
            ' from an earlier fetch out of the redrawn chart.
            doregardeshmavadvkalanimsakhte_chart.DataSource = Nothing
            doregardeshmavadvkalanimsakhte_chart.Series.ClearDataBoundState()

            ' The SQL sorts periods ascending for the grid, but this view reverses them for the
            ' chart, so the chart's labels run from the latest period to the earliest.
            Dim newView As DataView = New DataView(myDataSet.Tables(0))
            newView.Sort = "financial_period DESC"

            ' The title joins a fixed label with the text of the page's combo box. The query
            ' itself reads Company_ID and not the combo.
            doregardeshmavadvkalanimsakhte_chart.ChartTitle.TextBlock.Text = "دوره گردش مواد و کالای نیم ساخته " & doregardeshmavadvkalanimsakhte_comp.Text
            doregardeshmavadvkalanimsakhte_chart.DataManager.DataSource = newView
            doregardeshmavadvkalanimsakhte_chart.DataManager.LabelsColumn = "financial_period"
            doregardeshmavadvkalanimsakhte_chart.Series(0).Name = "faaliat_dovre_gardesh_mavad_kalaye_nimesakhte"
            doregardeshmavadvkalanimsakhte_chart.PlotArea.XAxis.DataLabelsColumn = "financial_period"

            doregardeshmavadvkalanimsakhte_chart.PlotArea.XAxis.Appearance.LabelAppearance.RotationAngle = 300
            doregardeshmavadvkalanimsakhte_chart.PlotArea.YAxis.Visible = Telerik.Charting.Styles.ChartAxisVisibility.True
            doregardeshmavadvkalanimsakhte_chart.PlotArea.YAxis2.Visible = Telerik.Charting.Styles.ChartAxisVisibility.False
            doregardeshmavadvkalanimsakhte_chart.PlotArea.Appearance.Dimensions.Margins.Bottom = Telerik.Charting.Styles.Unit.Percentage(20)
            doregardeshmavadvkalanimsakhte_chart.PlotArea.Appearance.Dimensions.Margins.Left = Telerik.Charting.Styles.Unit.Percentage(20)
            ' The label and bar-width settings come after DataBind because they act on Series(0)
            ' and the items that binding creates.
            doregardeshmavadvkalanimsakhte_chart.DataBind()
            doregardeshmavadvkalanimsakhte_chart.Series(0).Appearance.ShowLabels = True
            doregardeshmavadvkalanimsakhte_chart.Series(0).Appearance.LabelAppearance.Visible = True
            ' With fewer than six periods, the bars are fixed at 15 percent width, so three
            ' periods give three narrow bars. At six or more, BarWidthPercent is set to 0.
            If doregardeshmavadvkalanimsakhte_chart.Series(0).Items.Count < 6 Then
                doregardeshmavadvkalanimsakhte_chart.Series(0).Appearance.BarWidthPercent = 15
            Else
                doregardeshmavadvkalanimsakhte_chart.Series(0).Appearance.BarWidthPercent = 0
            End If
            ' chart_line_setting runs after binding and bar sizing, and Update then redraws the
            ' chart with every setting applied.
            chart_line_setting(doregardeshmavadvkalanimsakhte_chart)
            doregardeshmavadvkalanimsakhte_chart.Update()
        Catch ex As Exception
            ' con.Close is also reached when the failure happened before Open or after the earlier
            ' Close. Closing an already closed OleDb connection raises no error. The user gets a
            ' generic message and the log gets the routine's name, but not the exception text.
            con.Close()
            RadMessageBox.Show(Me, "خطایی رخ داده لطفا دوباره امتحان کنید", "خطا", MessageBoxButtons.OK, RadMessageIcon.Error)
            Logwrite("err: Please See fetch_nesbat_doregardeshmavadvkalanimsakhte Sub")
        End Try
    End Sub

    Private Sub doregardeshmavadvkalanimsakhte_btn_color_Click(sender As Object, e As EventArgs) Handles doregardeshmavadvkalanimsakhte_btn_color.Click
        chart_color(doregardeshmavadvkalanimsakhte_chart)
    End Sub

    Private Sub doregardeshmavadvkalanimsakhte_btn_pie_Click(sender As Object, e As EventArgs) Handles doregardeshmavadvkalanimsakhte_btn_pie.Click
        chart_type_pie(doregardeshmavadvkalanimsakhte_chart)
    End Sub

    Private Sub doregardeshmavadvkalanimsakhte_btn_line_Click(sender As Object, e As EventArgs) Handles doregardeshmavadvkalanimsakhte_btn_line.Click
        chart_type_line(doregardeshmavadvkalanimsakhte_chart)
    End Sub

    Private Sub doregardeshmavadvkalanimsakhte_btn_bar_Click(sender As Object, e As EventArgs) Handles doregardeshmavadvkalanimsakhte_btn_bar.Click
        chart_type_bar(doregardeshmavadvkalanimsakhte_chart)
    End Sub

    ''' <summary>
    ''' The refetch only runs when the selected tab's text exactly matches this page's title, so
    ''' changing the combo while another page is shown queries nothing.
    ''' </summary>
    Private Sub doregardeshmavadvkalanimsakhte_comp_SelectedIndexChanged(sender As Object, e As PositionChangedEventArgs) Handles doregardeshmavadvkalanimsakhte_comp.SelectedIndexChanged
        If pages.SelectedPage.Text = "دوره گردش مواد و کالای نیم ساخته" Then
            fetch_nesbat_doregardeshmavadvkalanimsakhte()
        End If
    End Sub

    Private Sub doregardeshmavadvkalanimsakhte_btn_chart_exp_Click(sender As Object, e As EventArgs) Handles doregardeshmavadvkalanimsakhte_btn_chart_exp.Click
        export_chart(doregardeshmavadvkalanimsakhte_chart)
    End Sub

    ''' <summary>
    ''' The save dialog limits the choice to .xls files. If it is cancelled, nothing is changed and
    ''' no thread starts.
    ''' </summary>
    Private Sub doregardeshmavadvkalanimsakhte_btn_excel_exp_Click(sender As Object, e As EventArgs) Handles doregardeshmavadvkalanimsakhte_btn_excel_exp.Click
        Try
            Dim saveDialog As New SaveFileDialog()
            saveDialog.Filter = "Excel (*.xls)|*.xls"
            If saveDialog.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                export_progress.Text = "Exporting to Excel..."
                export_progress.Value1 = 0
                export_progress.Visible = True
                ' Font and right alignment are set on the live grid before the export starts, and
                ' they stay on the grid afterwards.
                doregardeshmavadvkalanimsakhte_grid.Font = New System.Drawing.Font("B Nazanin", 12, Drawing.FontStyle.Regular)
                Dim i As Integer
                For i = 0 To doregardeshmavadvkalanimsakhte_grid.Columns.Count - 1
                    doregardeshmavadvkalanimsakhte_grid.MasterTemplate.Columns(i).TextAlignment = ContentAlignment.MiddleRight
                Next
                ' RunExportToExcelML runs on its own thread, so this handler returns at once. An
                ' exception thrown inside that thread is not caught by this Try block.
                Dim exportThread As System.Threading.Thread
                exportThread = New System.Threading.Thread(AddressOf RunExportToExcelML)
                ' ExportParamObj is one shared object whose fields are overwritten on each export
                ' just before the thread is started with it.
                ExportParamObj.path = saveDialog.FileName
                ExportParamObj.title = "دوره گردش مواد و کالای نیم ساخته " & doregardeshmavadvkalanimsakhte_comp.Text
                ExportParamObj.grid = doregardeshmavadvkalanimsakhte_grid
                ExportParamObj.progress = export_progress
                exportThread.Start(ExportParamObj)
            End If
        Catch ex As Exception
            Logwrite("err: Please See doregardeshmavadvkalanimsakhte_btn_excel_exp_Click Sub")
        End Try
    End Sub

    ''' <summary>
    ''' The key passed to Get_formula is this region's name.
    ''' </summary>
    Private Sub doregardeshmavadvkalanimsakhte_lb_formula_Click(sender As Object, e As EventArgs) Handles doregardeshmavadvkalanimsakhte_lb_formula.Click
        Get_formula("doregardeshmavadvkalanimsakhte")
    End Sub

    ''' <summary>
    ''' RTL_LTR_Axis receives this page's chart, the same object that
    ''' fetch_nesbat_doregardeshmavadvkalanimsakhte binds.
    ''' </summary>
    Private Sub doregardeshmavadvkalanimsakhte_btn_align_Click(sender As Object, e As EventArgs) Handles doregardeshmavadvkalanimsakhte_btn_align.Click
        RTL_LTR_Axis(doregardeshmavadvkalanimsakhte_chart)
    End Sub
#End Region

#Region "dovrevosoolmotalebat"
    ''' <summary>
    ''' Same steps as the first fetch routine, reading faaliat_dovre_vasoole_motalebat_tejari and
    ''' filling dovrevosoolmotalebat_grid and dovrevosoolmotalebat_chart.
    ''' </summary>
    Private Sub fetch_nesbat_dovrevosoolmotalebat()
        Dim myDataSet As New DataSet()
        Dim myDataAdapter As New OleDbDataAdapter()

        Try
            Dim periodFilter As String = Nothing
            Dim periods As New List(Of String)
            Dim i As Integer
            For i = 0 To nesbathagrid.Columns.Count - 1
                ' Selection again comes from the Tag of each cell in row 0 of nesbathagrid, so all
                ' three pages share one period selection.
                If nesbathagrid.Rows(0).Cells(i).Tag = True Then
                    If periodFilter <> Nothing Then
                        periodFilter = periodFilter + " OR financial_period=?"
                    Else
                        periodFilter = periodFilter + " financial_period=?"
                    End If
                    periods.Add(Convert.ToString(nesbathagrid.Rows(0).Cells(i).Value))
                End If
            Next
            If periodFilter = Nothing Then
                strSql = "SELECT financial_period,faaliat_dovre_vasoole_motalebat_tejari FROM nesbat_mali WHERE company_id=" & Company_ID.ToString & " order by financial_period"
            Else
                strSql = "SELECT financial_period,faaliat_dovre_vasoole_motalebat_tejari FROM nesbat_mali WHERE company_id=" & Company_ID.ToString & " AND (" & periodFilter & " ) order by financial_period"
            End If
            con.Open()
            myDataAdapter = New OleDbDataAdapter(strSql, con)
            ' One parameter is added per selected period, in the order of the ? marks; with no
            ' selection, the loop adds nothing and the query has no placeholders.
            For Each period As String In periods
                myDataAdapter.SelectCommand.Parameters.AddWithValue("?", period)
            Next
            myDataSet.Clear()
            myDataAdapter.Fill(myDataSet, "dovrevosoolmotalebat")
            con.Close()

            ' Only the grid gets the TransposeTBL result. The chart view below wraps the
            ' untransposed table.
            Dim transposedTable As DataTable = TransposeTBL(myDataSet.Tables(0))
            dovrevosoolmotalebat_grid.DataSource = transposedTable
            For i = 0 To dovrevosoolmotalebat_grid.Columns.Count - 1
                dovrevosoolmotalebat_grid.Columns(i).MinWidth = 150
                If i = 0 Then
                    dovrevosoolmotalebat_grid.Columns(i).MinWidth = 220
                End If
                dovrevosoolmotalebat_grid.Columns(i).HeaderText = dovrevosoolmotalebat_grid.Rows(0).Cells(i).Value.ToString
            Next

            dovrevosoolmotalebat_chart.DataSource = Nothing
            dovrevosoolmotalebat_chart.Series.ClearDataBoundState()

            ' Descending order here is independent of the ascending ORDER BY, so the grid and
            ' chart show periods in opposite orders.
            Dim newView As DataView = New DataView(myDataSet.Tables(0))
            newView.Sort = "financial_period DESC"

            dovrevosoolmotalebat_chart.ChartTitle.TextBlock.Text = "دوره وصول مطالبات تجاری " & dovrevosoolmotalebat_comp.Text
            dovrevosoolmotalebat_chart.DataManager.DataSource = newView
            dovrevosoolmotalebat_chart.DataManager.LabelsColumn = "financial_period"
            dovrevosoolmotalebat_chart.Series(0).Name = "faaliat_dovre_vasoole_motalebat_tejari"
            dovrevosoolmotalebat_chart.PlotArea.XAxis.DataLabelsColumn = "financial_period"

            dovrevosoolmotalebat_chart.PlotArea.XAxis.Appearance.LabelAppearance.RotationAngle = 300
            dovrevosoolmotalebat_chart.PlotArea.YAxis.Visible = Telerik.Charting.Styles.ChartAxisVisibility.True
            dovrevosoolmotalebat_chart.PlotArea.YAxis2.Visible = Telerik.Charting.Styles.ChartAxisVisibility.False
            dovrevosoolmotalebat_chart.PlotArea.Appearance.Dimensions.Margins.Bottom = Telerik.Charting.Styles.Unit.Percentage(20)
            dovrevosoolmotalebat_chart.PlotArea.Appearance.Dimensions.Margins.Left = Telerik.Charting.Styles.Unit.Percentage(20)
            dovrevosoolmotalebat_chart.DataBind()
            dovrevosoolmotalebat_chart.Series(0).Appearance.ShowLabels = True
            dovrevosoolmotalebat_chart.Series(0).Appearance.LabelAppearance.Visible = True
            ' For example, two returned periods give two chart items, which is below 6, so the
            ' bars are set to 15 percent.
            If dovrevosoolmotalebat_chart.Series(0).Items.Count < 6 Then
                dovrevosoolmotalebat_chart.Series(0).Appearance.BarWidthPercent = 15
            Else
                dovrevosoolmotalebat_chart.Series(0).Appearance.BarWidthPercent = 0
            End If
            chart_line_setting(dovrevosoolmotalebat_chart)
            dovrevosoolmotalebat_chart.Update()
        Catch ex As Exception
            ' The connection is closed here too, so a failed Fill does not leave it open for the
            ' next page's fetch.
            con.Close()
            RadMessageBox.Show(Me, "خطایی رخ داده لطفا دوباره امتحان کنید", "خطا", MessageBoxButtons.OK, RadMessageIcon.Error)
            Logwrite("err: Please See fetch_nesbat_dovrevosoolmotalebat Sub")
        End Try
    End Sub

    Private Sub dovrevosoolmotalebat_btn_color_Click(sender As Object, e As EventArgs) Handles dovrevosoolmotalebat_btn_color.Click
        chart_color(dovrevosoolmotalebat_chart)
    End Sub

    Private Sub dovrevosoolmotalebat_btn_pie_Click(sender As Object, e As EventArgs) Handles dovrevosoolmotalebat_btn_pie.Click
        chart_type_pie(dovrevosoolmotalebat_chart)
    End Sub

    Private Sub dovrevosoolmotalebat_btn_line_Click(sender As Object, e As EventArgs) Handles dovrevosoolmotalebat_btn_line.Click
        chart_type_line(dovrevosoolmotalebat_chart)
    End Sub

    Private Sub dovrevosoolmotalebat_btn_bar_Click(sender As Object, e As EventArgs) Handles dovrevosoolmotalebat_btn_bar.Click
        chart_type_bar(dovrevosoolmotalebat_chart)
    End Sub

    ''' <summary>
    ''' A combo change triggers a reload only while the tab titled for receivables collection is the
    ''' selected page.
    ''' </summary>
    Private Sub dovrevosoolmotalebat_comp_SelectedIndexChanged(sender As Object, e As PositionChangedEventArgs) Handles dovrevosoolmotalebat_comp.SelectedIndexChanged
        If pages.SelectedPage.Text = "دوره وصول مطالبات تجاری" Then
            fetch_nesbat_dovrevosoolmotalebat()
        End If
    End Sub

    Private Sub dovrevosoolmotalebat_btn_chart_exp_Click(sender As Object, e As EventArgs) Handles dovrevosoolmotalebat_btn_chart_exp.Click
        export_chart(dovrevosoolmotalebat_chart)
    End Sub

    ''' <summary>
    ''' Same export flow as doregardeshmavadvkalanimsakhte_btn_excel_exp_Click, but it runs
    ''' RunExportToExcelML on this page's grid.
    ''' </summary>
    Private Sub dovrevosoolmotalebat_btn_excel_exp_Click(sender As Object, e As EventArgs) Handles dovrevosoolmotalebat_btn_excel_exp.Click
        ' A failure while the dialog runs or ExportParamObj is filled is logged without a message
        ' box, unlike the fetch routines.
        Try
            Dim saveDialog As New SaveFileDialog()
            saveDialog.Filter = "Excel (*.xls)|*.xls"
            If saveDialog.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                export_progress.Text = "Exporting to Excel..."
                export_progress.Value1 = 0
                export_progress.Visible = True
                dovrevosoolmotalebat_grid.Font = New System.Drawing.Font("B Nazanin", 12, Drawing.FontStyle.Regular)
                Dim i As Integer
                For i = 0 To dovrevosoolmotalebat_grid.Columns.Count - 1
                    dovrevosoolmotalebat_grid.MasterTemplate.Columns(i).TextAlignment = ContentAlignment.MiddleRight
                Next
                Dim exportThread As System.Threading.Thread
                exportThread = New System.Threading.Thread(AddressOf RunExportToExcelML)
                ' The path, title, grid and progress bar placed in ExportParamObj are what
                ' RunExportToExcelML receives when the thread starts.
                ExportParamObj.path = saveDialog.FileName
                ExportParamObj.title = "دوره وصول مطالبات تجاری " & dovrevosoolmotalebat_comp.Text
                ExportParamObj.grid = dovrevosoolmotalebat_grid
                ExportParamObj.progress = export_progress
                exportThread.Start(ExportParamObj)
            End If
        Catch ex As Exception
            Logwrite("err: Please See dovrevosoolmotalebat_btn_excel_exp_Click Sub")
        End Try
    End Sub

    ''' <summary>
    ''' The key passed to Get_formula matches this region's name.
    ''' </summary>
    Private Sub dovrevosoolmotalebat_lb_formula_Click(sender As Object, e As EventArgs) Handles dovrevosoolmotalebat_lb_formula.Click
        Get_formula("dovrevosoolmotalebat")
    End Sub

    Private Sub dovrevosoolmotalebat_btn_align_Click(sender As Object, e As EventArgs) Handles dovrevosoolmotalebat_btn_align.Click
        RTL_LTR_Axis(dovrevosoolmotalebat_chart)
    End Sub
#End Region

#Region "dovrevarizbestankaran"
    ''' <summary>
    ''' Same steps as the other fetch routines, reading faaliat_dovre_variz_bestankaran into
    ''' dovrevarizbestankaran_grid and dovrevarizbestankaran_chart.
    ''' </summary>
    Private Sub fetch_nesbat_dovrevarizbestankaran()
        Dim myDataSet As New DataSet()
        Dim myDataAdapter As New OleDbDataAdapter()

        Try
            Dim periodFilter As String = Nothing
            Dim periods As New List(Of String)
            Dim i As Integer
            For i = 0 To nesbathagrid.Columns.Count - 1
                If nesbathagrid.Rows(0).Cells(i).Tag = True Then
                    If periodFilter <> Nothing Then
                        periodFilter = periodFilter + " OR financial_period=?"
                    Else
                        periodFilter = periodFilter + " financial_period=?"
                    End If
                    periods.Add(Convert.ToString(nesbathagrid.Rows(0).Cells(i).Value))
                End If
            Next
            ' Company_ID is written into the SQL text, while the period values go through
            ' parameters.
            If periodFilter = Nothing Then
                strSql = "SELECT financial_period,faaliat_dovre_variz_bestankaran FROM nesbat_mali WHERE company_id=" & Company_ID.ToString & " order by financial_period"
            Else
                strSql = "SELECT financial_period,faaliat_dovre_variz_bestankaran FROM nesbat_mali WHERE company_id=" & Company_ID.ToString & " AND (" & periodFilter & " ) order by financial_period"
            End If
            con.Open()
            myDataAdapter = New OleDbDataAdapter(strSql, con)
            For Each period As String In periods
                myDataAdapter.SelectCommand.Parameters.AddWithValue("?", period)
            Next
            myDataSet.Clear()
            ' The DataSet is new on each call, so Tables(0) below is always the table just filled
            ' under the name dovrevarizbestankaran.
            myDataAdapter.Fill(myDataSet, "dovrevarizbestankaran")
            con.Close()

            Dim transposedTable As DataTable = TransposeTBL(myDataSet.Tables(0))
            dovrevarizbestankaran_grid.DataSource = transposedTable
            For i = 0 To dovrevarizbestankaran_grid.Columns.Count - 1
                dovrevarizbestankaran_grid.Columns(i).MinWidth = 150
                If i = 0 Then
                    dovrevarizbestankaran_grid.Columns(i).MinWidth = 220
                End If
                ' Headers come from the first grid row, so a result with no rows fails here, and
                ' the Catch block handles it.
                dovrevarizbestankaran_grid.Columns(i).HeaderText = dovrevarizbestankaran_grid.Rows(0).Cells(i).Value.ToString
            Next

            dovrevarizbestankaran_chart.DataSource = Nothing
            dovrevarizbestankaran_chart.Series.ClearDataBoundState()

            Dim newView As DataView = New DataView(myDataSet.Tables(0))
            newView.Sort = "financial_period DESC"

            dovrevarizbestankaran_chart.ChartTitle.TextBlock.Text = "دوره واریز بستانکاران " & dovrevarizbestankaran_comp.Text
            dovrevarizbestankaran_chart.DataManager.DataSource = newView
            dovrevarizbestankaran_chart.DataManager.LabelsColumn = "financial_period"
            dovrevarizbestankaran_chart.Series(0).Name = "faaliat_dovre_variz_bestankaran"
            dovrevarizbestankaran_chart.PlotArea.XAxis.DataLabelsColumn = "financial_period"

            dovrevarizbestankaran_chart.PlotArea.XAxis.Appearance.LabelAppearance.RotationAngle = 300
            dovrevarizbestankaran_chart.PlotArea.YAxis.Visible = Telerik.Charting.Styles.ChartAxisVisibility.True
            dovrevarizbestankaran_chart.PlotArea.YAxis2.Visible = Telerik.Charting.Styles.ChartAxisVisibility.False
            dovrevarizbestankaran_chart.PlotArea.Appearance.Dimensions.Margins.Bottom = Telerik.Charting.Styles.Unit.Percentage(20)
            dovrevarizbestankaran_chart.PlotArea.Appearance.Dimensions.Margins.Left = Telerik.Charting.Styles.Unit.Percentage(20)
            dovrevarizbestankaran_chart.DataBind()
            dovrevarizbestankaran_chart.Series(0).Appearance.ShowLabels = True
            dovrevarizbestankaran_chart.Series(0).Appearance.LabelAppearance.Visible = True
            ' The bar-width threshold is the same as on the other pages: 5 periods give 15 percent
            ' and 6 give 0.
            If dovrevarizbestankaran_chart.Series(0).Items.Count < 6 Then
                dovrevarizbestankaran_chart.Series(0).Appearance.BarWidthPercent = 15
            Else
                dovrevarizbestankaran_chart.Series(0).Appearance.BarWidthPercent = 0
            End If
            chart_line_setting(dovrevarizbestankaran_chart)
            dovrevarizbestankaran_chart.Update()
        Catch ex As Exception
            ' Any failure in the steps above ends here, after the grid or chart may already have
            ' been partly updated.
            con.Close()
            RadMessageBox.Show(Me, "خطایی رخ داده لطفا دوباره امتحان کنید", "خطا", MessageBoxButtons.OK, RadMessageIcon.Error)
            Logwrite("err: Please See fetch_nesbat_dovrevarizbestankaran Sub")
        End Try
    End Sub

    Private Sub dovrevarizbestankaran_btn_color_Click(sender As Object, e As EventArgs) Handles dovrevarizbestankaran_btn_color.Click
        chart_color(dovrevarizbestankaran_chart)
    End Sub

    Private Sub dovrevarizbestankaran_btn_pie_Click(sender As Object, e As EventArgs) Handles dovrevarizbestankaran_btn_pie.Click
        chart_type_pie(dovrevarizbestankaran_chart)
    End Sub

    Private Sub dovrevarizbestankaran_btn_line_Click(sender As Object, e As EventArgs) Handles dovrevarizbestankaran_btn_line.Click
        chart_type_line(dovrevarizbestankaran_chart)
    End Sub

    Private Sub dovrevarizbestankaran_btn_bar_Click(sender As Object, e As EventArgs) Handles dovrevarizbestankaran_btn_bar.Click
        chart_type_bar(dovrevarizbestankaran_chart)
    End Sub

    ''' <summary>
    ''' A combo change only triggers a reload while the creditors page's tab is selected.
    ''' </summary>
    Private Sub dovrevarizbestankaran_comp_SelectedIndexChanged(sender As Object, e As PositionChangedEventArgs) Handles dovrevarizbestankaran_comp.SelectedIndexChanged
        If pages.SelectedPage.Text = "دوره واریز بستانکاران" Then
            fetch_nesbat_dovrevarizbestankaran()
        End If
    End Sub

    ''' <summary>
    ''' The chart passed to export_chart is the one this page's fetch routine last bound.
    ''' </summary>
    Private Sub dovrevarizbestankaran_btn_chart_exp_Click(sender As Object, e As EventArgs) Handles dovrevarizbestankaran_btn_chart_exp.Click
        export_chart(dovrevarizbestankaran_chart)
    End Sub
#End Region

End Class
