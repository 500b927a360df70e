' Loads three financial ratios from the nesbat_mali table for the current Company_ID and shows
' each on its own dashboard page as a grid and a chart. Each fetch routine reads the period
' checkboxes in the first row of nesbathagrid, builds a parameterised WHERE clause from them,
' fills a DataSet through the shared connection con and the shared strSql, binds a transposed copy
' to the page grid and a descending DataView to the page chart. Each page's other handlers pass
' its chart or grid to shared helpers for colour, chart type, image export, formula display and
' axis direction. Excel export loads the shared ExportParamObj and export_progress and then starts
' RunExportToExcelML on a new thread, so the grid must already hold the fetched data.
Imports Telerik.WinControls
Imports Telerik.WinControls.UI
Imports System.Data.OleDb
Imports System.Threading

Partial Public Class Dashboard
    Inherits Telerik.WinControls.UI.RadForm

#Region "Sub| گردش سرمایه ثابت"
    ''' <summary>
    ''' Builds the grid and chart for the gardesh_sarmaye_sabet column. Example: if cells 1 and 3 of
    ''' nesbathagrid row 0 are tagged True, periodFilter becomes " financial_period=? OR
    ''' financial_period=?" and periods holds the values of cells 1 and 3 in that order. The two
    ''' placeholders are then bound in that order.
    ''' </summary>
    Private Sub fetch_nesbat_gardeshsarmayesabet()
        Dim ds As New DataSet
        Dim da As New OleDbDataAdapter
        Try
            Dim j As Integer
            ' Starts as Nothing so the first match can be told apart. VB compares a Nothing string
            ' as equal to "", and appending with &= to Nothing gives just the appended text.
            Dim periodFilter As String = Nothing
            Dim periods As New List(Of String)
            For j = 0 To nesbathagrid.Columns.Count - 1
                ' The first row of nesbathagrid holds one period per column, and a cell's Tag
                ' marks whether that period is selected. The Tag is compared to True, so a Tag
                ' left as Nothing does not count as selected.
                If nesbathagrid.Rows(0).Cells(j).Tag = True Then
                    ' Only the first selected period is written without " OR ", so the clause
                    ' stays valid inside the parentheses added below.
                    If periodFilter <> Nothing Then
                        periodFilter &= " OR financial_period=?"
                    Else
                        periodFilter &= " financial_period=?"
                    End If
                    periods.Add(Convert.ToString(nesbathagrid.Rows(0).Cells(j).Value))
                End If
            Next
            ' With no period selected, the query returns every period for the company and skips
            ' the parameter loop entirely.
            If periodFilter = Nothing Then
                strSql = "SELECT financial_period,gardesh_sarmaye_sabet FROM nesbat_mali WHERE company_id=" & Company_ID.ToString & " order by financial_period"
            Else
                strSql = "SELECT financial_period,gardesh_sarmaye_sabet FROM nesbat_mali WHERE company_id=" & Company_ID.ToString & " AND (" & periodFilter & " ) order by financial_period"

            End If
            con.Open()
            Dim cmd As New OleDbCommand(strSql, con)
            ' OLE DB placeholders are positional, so the parameters must be added in the same
            ' order the "?" marks were appended. Both lists come from the same left-to-right
            ' column loop.
            For Each period_value As String In periods
                cmd.Parameters.AddWithValue("?", period_value)
            Next
            ' Fill finds con already open and leaves it open, so the explicit Close after it is
            ' what releases the connection on success.
            da = New OleDbDataAdapter(cmd)
            ds.Clear()
            da.Fill(ds, "gardeshsarmayesabet")
            con.Close()
            ' The grid shows TransposeTBL's output, while the chart further down is fed from the
            ' untransposed ds.Tables(0).
            Dim transposedTable As DataTable = TransposeTBL(ds.Tables(0))
            gardeshsarmayesabet_grid.DataSource = transposedTable

            Dim i As Integer
            ' Every column gets a 150 minimum width, except column 0, which gets 220. The header
            ' text comes from the first data row, so an empty result makes Rows(0) throw and
            ' control jumps to the Catch.
            For i = 0 To gardeshsarmayesabet_grid.Columns.Count - 1
                gardeshsarmayesabet_grid.Columns(i).MinWidth = 150
                If i = 0 Then
                    gardeshsarmayesabet_grid.Columns(i).MinWidth = 220
                End If
                gardeshsarmayesabet_grid.Columns(i).HeaderText = gardeshsarmayesabet_grid.Rows(0).Cells(i).Value.ToString()
            Next

            ' Clearing the old source and data-bound series state first keeps a repeated fetch
            ' from leaving earlier period items on the chart.
            gardeshsarmayesabet_chart.DataSource = Nothing
            gardeshsarmayesabet_chart.Series.ClearDataBoundState()
            ' The view sorts by financial_period descending, so the chart lists periods in reverse
            ' of the ascending order the SQL returns.
            Dim myDV As New DataView(ds.Tables(0))
            myDV.Sort = "financial_period DESC"
            gardeshsarmayesabet_chart.ChartTitle.TextBlock.Text = "گردش سرمایه ثابت " & gardeshsarmayesabet_comp.Text
            gardeshsarmayesabet_chart.DataManager.DataSource = myDV
            gardeshsarmayesabet_chart.DataManager.LabelsColumn = "financial_period"
            ' The series name matches the selected value column, so DataBind fills series 0 from
            ' gardesh_sarmaye_sabet while financial_period supplies the labels.
            gardeshsarmayesabet_chart.Series.Item(0).Name = "gardesh_sarmaye_sabet"

            gardeshsarmayesabet_chart.PlotArea.XAxis.DataLabelsColumn = "financial_period"
            ' Tilts x-axis labels to 300 degrees, and the 20 percent bottom and left margins
            ' reserve space around the plot area.
            gardeshsarmayesabet_chart.PlotArea.XAxis.Appearance.LabelAppearance.RotationAngle = 300
            gardeshsarmayesabet_chart.PlotArea.YAxis.Visible = Telerik.Charting.Styles.ChartAxisVisibility.True
            gardeshsarmayesabet_chart.PlotArea.YAxis2.Visible = Telerik.Charting.Styles.ChartAxisVisibility.False
            gardeshsarmayesabet_chart.PlotArea.Appearance.Dimensions.Margins.Bottom = Telerik.Charting.Styles.Unit.Percentage(20.0)
            gardeshsarmayesabet_chart.PlotArea.Appearance.Dimensions.Margins.Left = Telerik.Charting.Styles.Unit.Percentage(20.0)
            ' Binding comes before the label and width settings, because the item count tested
            ' below exists only after DataBind.
            gardeshsarmayesabet_chart.DataBind()
            gardeshsarmayesabet_chart.Series.Item(0).Appearance.ShowLabels = True
            gardeshsarmayesabet_chart.Series.Item(0).Appearance.LabelAppearance.Visible = True
            ' Example: four selected periods give four items, so bars are set to 15 percent width.
            ' Six or more periods set the value 0 instead.
            If gardeshsarmayesabet_chart.Series.Item(0).Items.Count < 6 Then
                gardeshsarmayesabet_chart.Series.Item(0).Appearance.BarWidthPercent = 15
            Else
                gardeshsarmayesabet_chart.Series.Item(0).Appearance.BarWidthPercent = 0
            End If

            ' chart_line_setting runs after binding and appearance changes, and Update then
            ' redraws the chart with all of them.
            chart_line_setting(gardeshsarmayesabet_chart)
            gardeshsarmayesabet_chart.Update()
        Catch
            con.Close()
            RadMessageBox.Show(Me, "خطایی رخ داده لطفا دوباره امتحان کنید", "خطا", Windows.Forms.MessageBoxButtons.OK, Telerik.WinControls.RadMessageIcon.Error)
            Logwrite("err: Please See fetch_nesbat_gardeshsarmayesabet Sub")
        End Try
    End Sub
    ''' <summary>
    ''' The colour and chart-type buttons hand this page's chart to shared helpers that act on
    ''' whatever chart they receive.
    ''' </summary>
    Private Sub gardeshsarmayesabet_btn_color_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles gardeshsarmayesabet_btn_color.Click
        chart_color(gardeshsarmayesabet_chart)
    End Sub
    Private Sub gardeshsarmayesabet_btn_pie_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles gardeshsarmayesabet_btn_pie.Click
        chart_type_pie(gardeshsarmayesabet_chart)
    End Sub
    Private Sub gardeshsarmayesabet_btn_line_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles gardeshsarmayesabet_btn_line.Click
        chart_type_line(gardeshsarmayesabet_chart)
    End Sub
    Private Sub gardeshsarmayesabet_btn_bar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles gardeshsarmayesabet_btn_bar.Click
        chart_type_bar(gardeshsarmayesabet_chart)
    End Sub
    ''' <summary>
    ''' Refetches only while the active page's caption equals this exact text, so a combo change
    ''' made while another page is shown runs no query.
    ''' </summary>
    Private Sub gardeshsarmayesabet_comp_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As Telerik.WinControls.UI.Data.PositionChangedEventArgs) Handles gardeshsarmayesabet_comp.SelectedIndexChanged
        If pages.SelectedPage.Text = "گردش سرمایه ثابت" Then
            fetch_nesbat_gardeshsarmayesabet()
        End If
    End Sub
    ''' <summary>
    ''' Exports the chart image through the shared export_chart helper.
    ''' </summary>
    Private Sub gardeshsarmayesabet_btn_chart_exp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles gardeshsarmayesabet_btn_chart_exp.Click
        export_chart(gardeshsarmayesabet_chart)
    End Sub
    ''' <summary>
    ''' Asks for a target file and, only on OK, shows export_progress at zero and applies a 12-point
    ''' font and right alignment to every column so the export picks them up. It then fills
    ''' ExportParamObj with path, title, grid and progress bar and starts RunExportToExcelML on a
    ''' new thread with it.
    ''' </summary>
    Private Sub gardeshsarmayesabet_btn_excel_exp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles gardeshsarmayesabet_btn_excel_exp.Click
        Try
            Dim n As Integer
            Dim saveDialog As New SaveFileDialog()
            saveDialog.Filter = "Excel (*.xls)|*.xls"
            If saveDialog.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                export_progress.Text = "Exporting to Excel..."
                export_progress.Value1 = 0
                export_progress.Visible = True
                gardeshsarmayesabet_grid.Font = New Font("B Nazanin", 12, FontStyle.Regular)
                For n = 0 To gardeshsarmayesabet_grid.Columns.Count - 1
                    gardeshsarmayesabet_grid.MasterTemplate.Columns(n).TextAlignment = ContentAlignment.MiddleRight
                Next
                ' The thread is created first, but all ExportParamObj fields are set before Start,
                ' so the worker sees the complete set. ExportParamObj is one shared object that
                ' every page's export writes into.
                Dim ExportThread As New Thread(AddressOf Me.RunExportToExcelML)
                ExportParamObj.path = saveDialog.FileName
                ExportParamObj.title = "گردش سرمایه ثابت " & gardeshsarmayesabet_comp.Text
                ExportParamObj.grid = gardeshsarmayesabet_grid
                ExportParamObj.progress = export_progress
                ExportThread.Start(ExportParamObj)
            End If
        Catch
            Logwrite("err: Please See gardeshsarmayesabet_btn_excel_exp_Click Sub")
        End Try
    End Sub
    ''' <summary>
    ''' Passes this ratio's key string to Get_formula.
    ''' </summary>
    Private Sub gardeshsarmayesabet_lb_formula_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles gardeshsarmayesabet_lb_formula.Click
        Get_formula("gardeshsarmayesabet")
    End Sub
    ''' <summary>
    ''' Hands the chart to RTL_LTR_Axis to change its axis direction.
    ''' </summary>
    Private Sub gardeshsarmayesabet_btn_align_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles gardeshsarmayesabet_btn_align.Click
        RTL_LTR_Axis(gardeshsarmayesabet_chart)
    End Sub
#End Region

#Region "Sub| گردش دارایی"
    ''' <summary>
    ''' Same sequence as the fixed-asset fetch, applied to the faaliat_gardesh_daraie column and the
    ''' gardeshdaraie grid, chart and combo. Period selection still comes from nesbathagrid row 0.
    ''' </summary>
    Private Sub fetch_nesbat_gardeshdaraie()
        Dim ds As New DataSet
        Dim da As New OleDbDataAdapter
        Try
            Dim j As Integer
            Dim periodFilter As String = Nothing
            Dim periods As New List(Of String)
            For j = 0 To nesbathagrid.Columns.Count - 1
                ' Only cells whose Tag equals True add a placeholder and a bound value, keeping
                ' the "?" count equal to the parameter count.
                If nesbathagrid.Rows(0).Cells(j).Tag = True Then
                    If periodFilter <> Nothing Then
                        periodFilter &= " OR financial_period=?"
                    Else
                        periodFilter &= " financial_period=?"
                    End If
                    periods.Add(Convert.ToString(nesbathagrid.Rows(0).Cells(j).Value))
                End If
            Next
            ' No selected period means no AND clause, so every period stored for Company_ID is
            ' returned.
            If periodFilter = Nothing Then
                strSql = "SELECT financial_period,faaliat_gardesh_daraie FROM nesbat_mali WHERE company_id=" & Company_ID.ToString & " order by financial_period"
            Else
                strSql = "SELECT financial_period,faaliat_gardesh_daraie FROM nesbat_mali WHERE company_id=" & Company_ID.ToString & " AND (" & periodFilter & " ) order by financial_period"
            End If
            con.Open()
            Dim cmd As New OleDbCommand(strSql, con)
            ' Values are bound in column order to match the positional "?" marks appended above.
            For Each period_value As String In periods
                cmd.Parameters.AddWithValue("?", period_value)
            Next
            da = New OleDbDataAdapter(cmd)
            ds.Clear()
            da.Fill(ds, "gardeshdaraie")
            ' Closed right after Fill, because the rest of the method works only on the in-memory
            ' DataSet.
            con.Close()

            Dim transposedTable As DataTable = TransposeTBL(ds.Tables(0))
            gardeshdaraie_grid.DataSource = transposedTable

            Dim i As Integer
            ' Column 0 is made wider than the rest, and header text is read from the grid's first
            ' row, which throws on an empty result.
            For i = 0 To gardeshdaraie_grid.Columns.Count - 1
                gardeshdaraie_grid.Columns(i).MinWidth = 150
                If i = 0 Then
                    gardeshdaraie_grid.Columns(i).MinWidth = 220
                End If
                gardeshdaraie_grid.Columns(i).HeaderText = gardeshdaraie_grid.Rows(0).Cells(i).Value.ToString()
            Next

            ' Resets the earlier binding before a new view is attached, so old items are not kept.
            gardeshdaraie_chart.DataSource = Nothing
            gardeshdaraie_chart.Series.ClearDataBoundState()
            Dim myDV As New DataView(ds.Tables(0))
            ' The chart gets the periods newest-first by string sort of financial_period, while
            ' the grid keeps the query's ascending order.
            myDV.Sort = "financial_period DESC"
            gardeshdaraie_chart.ChartTitle.TextBlock.Text = "گردش دارایی " & gardeshdaraie_comp.Text
            gardeshdaraie_chart.DataManager.DataSource = myDV
            gardeshdaraie_chart.DataManager.LabelsColumn = "financial_period"
            ' The series name must equal the selected column name for DataBind to pick up
            ' faaliat_gardesh_daraie.
            gardeshdaraie_chart.Series.Item(0).Name = "faaliat_gardesh_daraie"

            gardeshdaraie_chart.PlotArea.XAxis.DataLabelsColumn = "financial_period"
            gardeshdaraie_chart.PlotArea.XAxis.Appearance.LabelAppearance.RotationAngle = 300
            gardeshdaraie_chart.PlotArea.YAxis.Visible = Telerik.Charting.Styles.ChartAxisVisibility.True
            gardeshdaraie_chart.PlotArea.YAxis2.Visible = Telerik.Charting.Styles.ChartAxisVisibility.False
            gardeshdaraie_chart.PlotArea.Appearance.Dimensions.Margins.Bottom = Telerik.Charting.Styles.Unit.Percentage(20.0)
            gardeshdaraie_chart.PlotArea.Appearance.Dimensions.Margins.Left = Telerik.Charting.Styles.Unit.Percentage(20.0)
            ' DataBind must come before the item-count test below, because Items is empty until
            ' binding.
            gardeshdaraie_chart.DataBind()

            gardeshdaraie_chart.Series.Item(0).Appearance.ShowLabels = True
            gardeshdaraie_chart.Series.Item(0).Appearance.LabelAppearance.Visible = True
            ' Fewer than six bound periods give 15 percent bar width, and six or more set 0.
            If gardeshdaraie_chart.Series.Item(0).Items.Count < 6 Then
                gardeshdaraie_chart.Series.Item(0).Appearance.BarWidthPercent = 15
            Else
                gardeshdaraie_chart.Series.Item(0).Appearance.BarWidthPercent = 0
            End If
            chart_line_setting(gardeshdaraie_chart)
            gardeshdaraie_chart.Update()
        Catch
            con.Close()
            RadMessageBox.Show(Me, "خطایی رخ داده لطفا دوباره امتحان کنید", "خطا", Windows.Forms.MessageBoxButtons.OK, Telerik.WinControls.RadMessageIcon.Error)
            Logwrite("err: Please See fetch_nesbat_gardeshdaraie Sub")
        End Try
    End Sub
    Private Sub gardeshdaraie_btn_color_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles gardeshdaraie_btn_color.Click
        chart_color(gardeshdaraie_chart)
    End Sub
    Private Sub gardeshdaraie_btn_pie_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles gardeshdaraie_btn_pie.Click
        chart_type_pie(gardeshdaraie_chart)
    End Sub
    Private Sub gardeshdaraie_btn_line_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles gardeshdaraie_btn_line.Click
        chart_type_line(gardeshdaraie_chart)
    End Sub
    Private Sub gardeshdaraie_btn_bar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles gardeshdaraie_btn_bar.Click
        chart_type_bar(gardeshdaraie_chart)
    End Sub
    ''' <summary>
    ''' The page caption is checked so that only the visible asset-turnover page triggers the query.
    ''' </summary>
    Private Sub gardeshdaraie_comp_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As Telerik.WinControls.UI.Data.PositionChangedEventArgs) Handles gardeshdaraie_comp.SelectedIndexChanged
        If pages.SelectedPage.Text = "گردش دارایی" Then
            fetch_nesbat_gardeshdaraie()
        End If
    End Sub
    Private Sub gardeshdaraie_btn_chart_exp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles gardeshdaraie_btn_chart_exp.Click
        export_chart(gardeshdaraie_chart)
    End Sub
    ''' <summary>
    ''' Uses the same export pattern and the same shared ExportParamObj and export_progress as the
    ''' other pages, so the newest click's values are the ones written.
    ''' </summary>
    Private Sub gardeshdaraie_btn_excel_exp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles gardeshdaraie_btn_excel_exp.Click
        Try
            Dim n As Integer
            Dim saveDialog As New SaveFileDialog()
            saveDialog.Filter = "Excel (*.xls)|*.xls"
            If saveDialog.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                export_progress.Text = "Exporting to Excel..."
                export_progress.Value1 = 0
                export_progress.Visible = True
                gardeshdaraie_grid.Font = New Font("B Nazanin", 12, FontStyle.Regular)
                For n = 0 To gardeshdaraie_grid.Columns.Count - 1
                    gardeshdaraie_grid.MasterTemplate.Columns(n).TextAlignment = ContentAlignment.MiddleRight
                Next
                ' Parameters are assigned before Start, and the worker thread receives
                ' ExportParamObj as its argument.
                Dim ExportThread As New Thread(AddressOf Me.RunExportToExcelML)
                ExportParamObj.path = saveDialog.FileName
                ExportParamObj.title = "گردش دارایی " & gardeshdaraie_comp.Text
                ExportParamObj.grid = gardeshdaraie_grid
                ExportParamObj.progress = export_progress
                ExportThread.Start(ExportParamObj)
            End If
        Catch
            Logwrite("err: Please See gardeshdaraie_btn_excel_exp_Click Sub")
        End Try
    End Sub
    Private Sub gardeshdaraie_lb_formula_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles gardeshdaraie_lb_formula.Click
        ' The key "gardeshdaraie" selects which formula Get_formula presents.
        Get_formula("gardeshdaraie")
    End Sub
    Private Sub gardeshdaraie_btn_align_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles gardeshdaraie_btn_align.Click
        RTL_LTR_Axis(gardeshdaraie_chart)
    End Sub

#End Region

#Region "Sub| درصد تغییر فروش"
    ''' <summary>
    ''' Loads faaliat_darsad_taghir_forosh per period into the darsadtaghirforoosh grid and chart.
    ''' It follows the same filter, fill, transpose and bind order as the two methods above.
    ''' </summary>
    Private Sub fetch_nesbat_darsadtaghirforoosh()
        Dim ds As New DataSet
        Dim da As New OleDbDataAdapter
        Try
            Dim j As Integer
            Dim periodFilter As String = Nothing
            Dim periods As New List(Of String)
            For j = 0 To nesbathagrid.Columns.Count - 1
                ' The period selection is shared with the other pages through nesbathagrid, so
                ' ticking a period affects all three ratios on their next fetch.
                If nesbathagrid.Rows(0).Cells(j).Tag = True Then
                    If periodFilter <> Nothing Then
                        periodFilter &= " OR financial_period=?"
                    Else
                        periodFilter &= " financial_period=?"
                    End If
                    periods.Add(Convert.ToString(nesbathagrid.Rows(0).Cells(j).Value))
                End If
            Next
            ' Company_ID is concatenated into the text, while the period values go through
            ' parameters.
            If periodFilter = Nothing Then
                strSql = "SELECT financial_period,faaliat_darsad_taghir_forosh FROM nesbat_mali WHERE company_id=" & Company_ID.ToString & " order by financial_period"
            Else
                strSql = "SELECT financial_period,faaliat_darsad_taghir_forosh FROM nesbat_mali WHERE company_id=" & Company_ID.ToString & " AND (" & periodFilter & " ) order by financial_period"

            End If
            con.Open()
            Dim cmd As New OleDbCommand(strSql, con)
            ' Each parameter is named "?", and OLE DB matches them by position rather than by
            ' name.
            For Each period_value As String In periods
                cmd.Parameters.AddWithValue("?", period_value)
            Next
            da = New OleDbDataAdapter(cmd)
            ds.Clear()
            da.Fill(ds, "darsadtaghirforoosh")
            con.Close()

            ' The transposed table feeds only the grid, and the chart below reads the original
            ' rows.
            Dim transposedTable As DataTable = TransposeTBL(ds.Tables(0))
            darsadtaghirforoosh_grid.DataSource = transposedTable

            Dim i As Integer
            ' Header text comes from the first grid row, so at least one row must exist or the
            ' Catch runs.
            For i = 0 To darsadtaghirforoosh_grid.Columns.Count - 1
                darsadtaghirforoosh_grid.Columns(i).MinWidth = 150
                If i = 0 Then
                    darsadtaghirforoosh_grid.Columns(i).MinWidth = 220
                End If
                darsadtaghirforoosh_grid.Columns(i).HeaderText = darsadtaghirforoosh_grid.Rows(0).Cells(i).Value.ToString()
            Next

            darsadtaghirforoosh_chart.DataSource = Nothing
            darsadtaghirforoosh_chart.Series.ClearDataBoundState()
            Dim myDV As New DataView(ds.Tables(0))
            ' Sorting descending on financial_period sets the order the chart labels appear.
            myDV.Sort = "financial_period DESC"
            darsadtaghirforoosh_chart.ChartTitle.TextBlock.Text = "درصد تغییر فروش " & darsadtaghirforoosh_comp.Text
            darsadtaghirforoosh_chart.DataManager.DataSource = myDV
            darsadtaghirforoosh_chart.DataManager.LabelsColumn = "financial_period"
            ' Naming series 0 after the selected column lets DataBind map
            ' faaliat_darsad_taghir_forosh into it.
            darsadtaghirforoosh_chart.Series.Item(0).Name = "faaliat_darsad_taghir_forosh"

            darsadtaghirforoosh_chart.PlotArea.XAxis.DataLabelsColumn = "financial_period"
            darsadtaghirforoosh_chart.PlotArea.XAxis.Appearance.LabelAppearance.RotationAngle = 300
            darsadtaghirforoosh_chart.PlotArea.YAxis.Visible = Telerik.Charting.Styles.ChartAxisVisibility.True
            darsadtaghirforoosh_chart.PlotArea.YAxis2.Visible = Telerik.Charting.Styles.ChartAxisVisibility.False
            darsadtaghirforoosh_chart.PlotArea.Appearance.Dimensions.Margins.Bottom = Telerik.Charting.Styles.Unit.Percentage(20.0)
            darsadtaghirforoosh_chart.PlotArea.Appearance.Dimensions.Margins.Left = Telerik.Charting.Styles.Unit.Percentage(20.0)
            ' The labels and bar width settings below act on the items this DataBind creates.
            darsadtaghirforoosh_chart.DataBind()
            darsadtaghirforoosh_chart.Series.Item(0).Appearance.ShowLabels = True
            darsadtaghirforoosh_chart.Series.Item(0).Appearance.LabelAppearance.Visible = True
            ' Example: three periods give three items and a bar width of 15 percent, while eight
            ' periods set 0.
            If darsadtaghirforoosh_chart.Series.Item(0).Items.Count < 6 Then
                darsadtaghirforoosh_chart.Series.Item(0).Appearance.BarWidthPercent = 15
            Else
                darsadtaghirforoosh_chart.Series.Item(0).Appearance.BarWidthPercent = 0
            End If
            chart_line_setting(darsadtaghirforoosh_chart)
            darsadtaghirforoosh_chart.Update()
        Catch
            ' Ensures the connection is closed even when Fill or binding fails partway, then
            ' reports and logs.
            con.Close()
            RadMessageBox.Show(Me, "خطایی رخ داده لطفا دوباره امتحان کنید", "خطا", Windows.Forms.MessageBoxButtons.OK, Telerik.WinControls.RadMessageIcon.Error)
            Logwrite("err: Please See fetch_nesbat_darsadtaghirforoosh Sub")
        End Try
    End Sub
    Private Sub darsadtaghirforoosh_btn_color_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles darsadtaghirforoosh_btn_color.Click
        chart_color(darsadtaghirforoosh_chart)
    End Sub
    Private Sub darsadtaghirforoosh_btn_pie_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles darsadtaghirforoosh_btn_pie.Click
        chart_type_pie(darsadtaghirforoosh_chart)
    End Sub
    Private Sub darsadtaghirforoosh_btn_line_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles darsadtaghirforoosh_btn_line.Click
        chart_type_line(darsadtaghirforoosh_chart)
    End Sub
    Private Sub darsadtaghirforoosh_btn_bar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles darsadtaghirforoosh_btn_bar.Click
        chart_type_bar(darsadtaghirforoosh_chart)
    End Sub
    Private Sub darsadtaghirforoosh_comp_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As Telerik.WinControls.UI.Data.PositionChangedEventArgs) Handles darsadtaghirforoosh_comp.SelectedIndexChanged
        ' The fetch runs only when the selected page's text matches this caption exactly.
        If pages.SelectedPage.Text = "درصد تغییر فروش" Then
            fetch_nesbat_darsadtaghirforoosh()
        End If
    End Sub
    Private Sub darsadtaghirforoosh_btn_chart_exp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles darsadtaghirforoosh_btn_chart_exp.Click
        export_chart(darsadtaghirforoosh_chart)
    End Sub
    ''' <summary>
    ''' The export thread reads the grid and progress bar through ExportParamObj after this handler
    ''' returns, so the new font and alignment are applied before Start.
    ''' </summary>
    Private Sub darsadtaghirforoosh_btn_excel_exp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles darsadtaghirforoosh_btn_excel_exp.Click
        Try
            Dim n As Integer
            Dim saveDialog As New SaveFileDialog()
            saveDialog.Filter = "Excel (*.xls)|*.xls"
            If saveDialog.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                export_progress.Text = "Exporting to Excel..."
                export_progress.Value1 = 0
                export_progress.Visible = True
                darsadtaghirforoosh_grid.Font = New Font("B Nazanin", 12, FontStyle.Regular)
                For n = 0 To darsadtaghirforoosh_grid.Columns.Count - 1
                    darsadtaghirforoosh_grid.MasterTemplate.Columns(n).TextAlignment = ContentAlignment.MiddleRight
                Next
                ' A new thread per click, and all of them share the single ExportParamObj
                ' instance.
                Dim ExportThread As New Thread(AddressOf Me.RunExportToExcelML)
                ExportParamObj.path = saveDialog.FileName
                ExportParamObj.title = "درصد تغییر فروش " & darsadtaghirforoosh_comp.Text
                ExportParamObj.grid = darsadtaghirforoosh_grid
                ExportParamObj.progress = export_progress
                ExportThread.Start(ExportParamObj)
            End If
        Catch
            ' Export setup errors are logged only, with no dialog shown.
            Logwrite("err: Please See darsadtaghirforoosh_btn_excel_exp_Click Sub")
        End Try
    End Sub
    Private Sub darsadtaghirforoosh_lb_formula_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles darsadtaghirforoosh_lb_formula.Click
        ' Requests the formula for the darsadtaghirforoosh key.
        Get_formula("darsadtaghirforoosh")
    End Sub
#End Region
End Class
