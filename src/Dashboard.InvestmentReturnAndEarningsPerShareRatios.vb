' Handles three ratio pages of the Dashboard form, each tied to one column of the nesbat_mali
' table for the current Company_ID. The two fetch routines build the query and run it through the
' shared connection con. Each one gets its period filter from the tagged cells in the first row of
' nesbathagrid, passes those periods as positional OleDb parameters, and shows the result two
' ways: transposed into the page grid, and as a DataView sorted by descending period bound to the
' page chart. The button handlers pass that page's chart or grid to helpers shared by the whole
' class. The Excel handlers fill the shared ExportParamObj and export_progress, then start
' RunExportToExcelML on a background thread. The combo handlers reload data only when the page
' whose caption they check is the selected one.
Imports System.Windows.Forms
Imports Telerik.Charting
Imports Telerik.WinControls.UI
Imports Telerik.WinControls.UI.Data
Imports Telerik.WinControls.Data
Imports Telerik.WinControls
Imports System.Threading
Imports System.Drawing


Partial Public Class Dashboard
    Inherits Telerik.WinControls.UI.RadForm

    '*********************************************************************  Bazdeh Daraei Sabet ******************************************************************
    Private Sub bazdehdaraiesabet_btn_color_Click(sender As System.Object, e As System.EventArgs) Handles bazdehdaraiesabet_btn_color.Click
        ' The chart buttons on every page pass only their own chart object, so a single
        ' chart_color, chart_type_*, export_chart or RTL_LTR_Axis helper serves all three pages.
        chart_color(bazdehdaraiesabet_chart)
    End Sub

    Private Sub bazdehdaraiesabet_btn_pie_Click(sender As System.Object, e As System.EventArgs) Handles bazdehdaraiesabet_btn_pie.Click
        chart_type_pie(bazdehdaraiesabet_chart)
    End Sub

    Private Sub bazdehdaraiesabet_btn_line_Click(sender As System.Object, e As System.EventArgs) Handles bazdehdaraiesabet_btn_line.Click
        chart_type_line(bazdehdaraiesabet_chart)
    End Sub

    Private Sub bazdehdaraiesabet_btn_bar_Click(sender As System.Object, e As System.EventArgs) Handles bazdehdaraiesabet_btn_bar.Click
        chart_type_bar(bazdehdaraiesabet_chart)
    End Sub

    Private Sub bazdehdaraiesabet_comp_SelectedIndexChanged(sender As System.Object, e As PositionChangedEventArgs) Handles bazdehdaraiesabet_comp.SelectedIndexChanged
        ' The reload runs only when the selected tab's caption exactly equals this text, so
        ' renaming the page caption would silently stop the combo from refreshing data.
        If pages.SelectedPage.Text = "بازده دارایی ثابت" Then
            fetch_nesbat_bazdehdaraiesabet()
        End If
    End Sub

    Private Sub bazdehdaraiesabet_btn_chart_exp_Click(sender As System.Object, e As System.EventArgs) Handles bazdehdaraiesabet_btn_chart_exp.Click
        export_chart(bazdehdaraiesabet_chart)
    End Sub

    Private Sub bazdehdaraiesabet_btn_excel_exp_Click(sender As System.Object, e As System.EventArgs) Handles bazdehdaraiesabet_btn_excel_exp.Click

        Try
            Dim saveDialog As New SaveFileDialog()
            ' The dialog offers only the .xls pattern, so the chosen FileName normally ends in
            ' .xls.
            saveDialog.Filter = "Excel (*.xls)|*.xls"
            If saveDialog.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                export_progress.Text = "Exporting to Excel..."
                export_progress.Value1 = 0
                export_progress.Visible = True
                ' The font and the right alignment below are set on the UI thread before the
                ' worker starts, so the export thread sees a grid that is already formatted.
                bazdehdaraiesabet_grid.Font = New Drawing.Font("B Nazanin", 12, FontStyle.Regular)
                For i As Integer = 0 To bazdehdaraiesabet_grid.Columns.Count - 1
                    ' Alignment goes through MasterTemplate.Columns but is indexed by the same i
                    ' as grid.Columns, which relies on the two collections having the same order.
                    bazdehdaraiesabet_grid.MasterTemplate.Columns(i).TextAlignment = ContentAlignment.MiddleRight
                Next

                ' The thread is created before ExportParamObj is filled, but Start comes only
                ' after all four fields are set, so the worker gets the complete object.
                Dim exportThread As New Thread(AddressOf RunExportToExcelML)
                ExportParamObj.path = saveDialog.FileName
                ExportParamObj.title = "بازده سرمایه ثابت " & bazdehdaraiesabet_comp.Text
                ExportParamObj.grid = bazdehdaraiesabet_grid
                ExportParamObj.progress = export_progress
                ' Start hands ExportParamObj to RunExportToExcelML as its single object argument
                ' and returns at once, so the handler ends while the export keeps running.
                exportThread.Start(ExportParamObj)
            End If
        Catch
            ' A failure here is only logged: the user sees no message box, and export_progress may
            ' stay visible with the values set above.
            Logwrite("err: Please See bazdehdaraiesabet_btn_excel_exp_Click Sub")
        End Try
    End Sub

    Private Sub bazdehdaraiesabet_lb_formula_Click(sender As System.Object, e As System.EventArgs) Handles bazdehdaraiesabet_lb_formula.Click
        ' The key passed to Get_formula is the same prefix used for this page's control names.
        Get_formula("bazdehdaraiesabet")
    End Sub

    Private Sub bazdehdaraiesabet_btn_align_Click(sender As Object, e As System.EventArgs) Handles bazdehdaraiesabet_btn_align.Click
        RTL_LTR_Axis(bazdehdaraiesabet_chart)
    End Sub


    '*********************************************************************  Bazdeh Sarmayegozari Boland Modat ******************************************************************

    Private Sub fetch_nesbat_bazdehsarmayegozaribolandmodat()
        ' Loads the selected periods of soodavari_bazdeh_sarmayegozari_boland_modat for Company_ID
        ' and refreshes both the page grid and the page chart from one query result.
        Dim bdasm_ds As New DataSet
        Dim bdasm_da As New OleDb.OleDbDataAdapter
        ' The filter starts as Nothing, and VB compares a Nothing string as equal to "". Because
        ' of this, the test below is true only after the first placeholder has been appended.
        Dim periodFilter As String = Nothing
        Dim periods As New List(Of String)
        Try
            For t As Integer = 0 To nesbathagrid.Columns.Count - 1
                ' Each column's first-row cell holds one period, and a Tag of True marks that
                ' period as selected.
                If nesbathagrid.Rows(0).Cells(t).Tag = True Then
                    ' For example, tagged cells holding 1390 and 1391 give " financial_period=? OR
                    ' financial_period=?" and periods {"1390","1391"}.
                    If periodFilter <> Nothing Then
                        periodFilter &= " OR financial_period=?"
                    Else
                        periodFilter &= " financial_period=?"
                    End If
                    periods.Add(Convert.ToString(nesbathagrid.Rows(0).Cells(t).Value))
                End If
            Next
            ' When no cell is tagged, the filter stays empty and every period for the company is
            ' queried.
            If periodFilter = Nothing Then
                strSql = "SELECT " &
                                  "financial_period," &
                                  "soodavari_bazdeh_sarmayegozari_boland_modat " &
                                  "FROM nesbat_mali WHERE company_id=" + Company_ID.ToString() & " order by financial_period"
            Else
                ' The OR chain is wrapped in parentheses so that company_id applies to every
                ' period, not only the first one.
                strSql = "SELECT " &
                             "financial_period," &
                              "soodavari_bazdeh_sarmayegozari_boland_modat " &
                              "FROM nesbat_mali WHERE company_id=" + Company_ID.ToString + " AND (" + periodFilter + " ) order by financial_period"
            End If
            ' con is shared by the class. It is opened here and closed either right after Fill or
            ' in the Catch block.
            con.Open()

            bdasm_da = New OleDb.OleDbDataAdapter(strSql, con)
            For Each filterValue As String In periods
                ' OLE DB matches "?" placeholders by position, not by name, so values must be
                ' added in the same order the placeholders were appended to periodFilter.
                bdasm_da.SelectCommand.Parameters.AddWithValue("?", filterValue)
            Next
            bdasm_ds.Clear()
            ' The DataSet is new, so the table filled here is Tables(0). The grid and chart code
            ' below depend on that index.
            bdasm_da.Fill(bdasm_ds, "bazdehsarmayegozaribolandmodat")
            ' The connection is closed before any UI work. Calling Close again in Catch does
            ' nothing when it is already closed.
            con.Close()
            ' ********************************  Fill Grid
            Dim transposedTable As New DataTable
            ' The grid shows the output of TransposeTBL, while the chart below uses the
            ' untransposed table.
            transposedTable = TransposeTBL(bdasm_ds.Tables(0))
            bazdehsarmayegozaribolandmodat_grid.DataSource = transposedTable
            For t As Integer = 0 To bazdehsarmayegozaribolandmodat_grid.Columns.Count - 1
                ' Every column gets at least 150 pixels, and the first column is raised to 220.
                bazdehsarmayegozaribolandmodat_grid.Columns(t).MinWidth = 150
                If t = 0 Then
                    bazdehsarmayegozaribolandmodat_grid.Columns(t).MinWidth = 220
                End If
                ' Headers are copied from each column's first-row value. If the grid has no rows,
                ' Rows(0) throws and the Catch shows the error box.
                bazdehsarmayegozaribolandmodat_grid.Columns(t).HeaderText = bazdehsarmayegozaribolandmodat_grid.Rows(0).Cells(t).Value.ToString()
            Next
            '****************************** Fill Chart
            bazdehsarmayegozaribolandmodat_chart.DataSource = Nothing
            ' The previous binding is cleared before rebinding, so points from an earlier company
            ' or period selection are not mixed with the new ones.
            bazdehsarmayegozaribolandmodat_chart.Series.ClearDataBoundState()
            Dim dv As New System.Data.DataView(bdasm_ds.Tables(0))
            ' The chart view sorts by financial_period descending, while the SQL orders ascending
            ' for the grid. The two views therefore list periods in opposite order.
            dv.Sort = "financial_period DESC"

            bazdehsarmayegozaribolandmodat_chart.ChartTitle.TextBlock.Text = "بازده سرمایه گذاری بلند مدت " & bazdehsarmayegozaribolandmodat_comp.Text
            bazdehsarmayegozaribolandmodat_chart.DataManager.DataSource = dv
            bazdehsarmayegozaribolandmodat_chart.DataManager.LabelsColumn = "financial_period"
            bazdehsarmayegozaribolandmodat_chart.Series(0).Name = "soodavari_bazdeh_sarmayegozari_boland_modat"
            bazdehsarmayegozaribolandmodat_chart.PlotArea.XAxis.DataLabelsColumn = "financial_period"
            ' A rotation of 300 degrees tilts the period labels so long values fit under the bars.
            bazdehsarmayegozaribolandmodat_chart.PlotArea.XAxis.Appearance.LabelAppearance.RotationAngle = 300
            bazdehsarmayegozaribolandmodat_chart.PlotArea.YAxis.Visible = Styles.ChartAxisVisibility.True
            bazdehsarmayegozaribolandmodat_chart.PlotArea.YAxis2.Visible = Styles.ChartAxisVisibility.False
            ' The 20 percent bottom and left margins leave room for the rotated labels and the Y
            ' axis values.
            bazdehsarmayegozaribolandmodat_chart.PlotArea.Appearance.Dimensions.Margins.Bottom = Styles.Unit.Percentage(20)
            bazdehsarmayegozaribolandmodat_chart.PlotArea.Appearance.Dimensions.Margins.Left = Styles.Unit.Percentage(20)
            ' DataBind must come after the DataManager and axis settings. The label settings and
            ' Items.Count below refer to the items this call creates.
            bazdehsarmayegozaribolandmodat_chart.DataBind()
            bazdehsarmayegozaribolandmodat_chart.Series(0).Appearance.ShowLabels = True
            bazdehsarmayegozaribolandmodat_chart.Series(0).Appearance.LabelAppearance.Visible = True
            ' For example, 4 periods give a BarWidthPercent of 15, while 6 or more periods set it
            ' to 0.
            If bazdehsarmayegozaribolandmodat_chart.Series(0).Items.Count < 6 Then
                bazdehsarmayegozaribolandmodat_chart.Series(0).Appearance.BarWidthPercent = 15
            Else
                bazdehsarmayegozaribolandmodat_chart.Series(0).Appearance.BarWidthPercent = 0
            End If
            ' chart_line_setting runs after binding and bar sizing, and Update then redraws the
            ' chart with all of it applied.
            chart_line_setting(bazdehsarmayegozaribolandmodat_chart)
            bazdehsarmayegozaribolandmodat_chart.Update()

        Catch
            ' Any failure in the query, grid or chart code lands here: the connection is closed,
            ' the user sees an error box, and the routine name is logged.
            con.Close()
            RadMessageBox.Show(Me, "خطایی رخ داده لطفا دوباره امتحان کنید", "خطا", MessageBoxButtons.OK, Telerik.WinControls.RadMessageIcon.Error)
            Logwrite("err: Please See fetch_nesbat_bazdehsarmayegozaribolandmodat Sub")
        End Try
    End Sub

    Private Sub bazdehsarmayegozaribolandmodat_btn_color_Click(sender As System.Object, e As System.EventArgs) Handles bazdehsarmayegozaribolandmodat_btn_color.Click
        chart_color(bazdehsarmayegozaribolandmodat_chart)
    End Sub

    Private Sub bazdehsarmayegozaribolandmodat_btn_pie_Click(sender As System.Object, e As System.EventArgs) Handles bazdehsarmayegozaribolandmodat_btn_pie.Click
        chart_type_pie(bazdehsarmayegozaribolandmodat_chart)
    End Sub

    Private Sub bazdehsarmayegozaribolandmodat_btn_line_Click(sender As System.Object, e As System.EventArgs) Handles bazdehsarmayegozaribolandmodat_btn_line.Click
        chart_type_line(bazdehsarmayegozaribolandmodat_chart)
    End Sub

    Private Sub bazdehsarmayegozaribolandmodat_btn_bar_Click(sender As System.Object, e As System.EventArgs) Handles bazdehsarmayegozaribolandmodat_btn_bar.Click
        chart_type_bar(bazdehsarmayegozaribolandmodat_chart)
    End Sub

    Private Sub bazdehsarmayegozaribolandmodat_comp_SelectedIndexChanged(sender As System.Object, e As Telerik.WinControls.UI.Data.PositionChangedEventArgs) Handles bazdehsarmayegozaribolandmodat_comp.SelectedIndexChanged
        ' As on the first page, the refresh depends on the selected tab caption matching this
        ' literal.
        If pages.SelectedPage.Text = "بازده سرمایه گذاری بلند مدت" Then
            fetch_nesbat_bazdehsarmayegozaribolandmodat()
        End If
    End Sub

    Private Sub bazdehsarmayegozaribolandmodat_btn_chart_exp_Click(sender As System.Object, e As System.EventArgs) Handles bazdehsarmayegozaribolandmodat_btn_chart_exp.Click
        export_chart(bazdehsarmayegozaribolandmodat_chart)
    End Sub

    Private Sub bazdehsarmayegozaribolandmodat_btn_excel_exp_Click(sender As System.Object, e As System.EventArgs) Handles bazdehsarmayegozaribolandmodat_btn_excel_exp.Click
        ' Same export path as the first page, with this page's grid and a title built from the
        ' page combo text.
        Try
            Dim saveDialog As New SaveFileDialog()
            saveDialog.Filter = "Excel (*.xls)|*.xls"
            If saveDialog.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                export_progress.Text = "Exporting to Excel..."
                export_progress.Value1 = 0
                export_progress.Visible = True
                bazdehsarmayegozaribolandmodat_grid.Font = New Drawing.Font("B Nazanin", 12, FontStyle.Regular)
                For i As Integer = 0 To bazdehsarmayegozaribolandmodat_grid.Columns.Count - 1
                    bazdehsarmayegozaribolandmodat_grid.MasterTemplate.Columns(i).TextAlignment = ContentAlignment.MiddleRight
                Next

                Dim exportThread As New Thread(AddressOf RunExportToExcelML)
                ExportParamObj.path = saveDialog.FileName
                ' The export title matches the chart title text: the same prefix plus the selected
                ' company name.
                ExportParamObj.title = "بازده سرمایه گذاری بلند مدت " & bazdehsarmayegozaribolandmodat_comp.Text
                ExportParamObj.grid = bazdehsarmayegozaribolandmodat_grid
                ExportParamObj.progress = export_progress
                exportThread.Start(ExportParamObj)
            End If
        Catch
            Logwrite("err: Please See bazdehsarmayegozaribolandmodat_btn_excel_exp_Click Sub")
        End Try
    End Sub

    Private Sub bazdehsarmayegozaribolandmodat_lb_formula_Click(sender As System.Object, e As System.EventArgs) Handles bazdehsarmayegozaribolandmodat_lb_formula.Click
        Get_formula("bazdehsarmayegozaribolandmodat")
    End Sub

    Private Sub bazdehsarmayegozaribolandmodat_btn_align_Click(sender As System.Object, e As System.EventArgs) Handles bazdehsarmayegozaribolandmodat_btn_align.Click
        ' The axis direction toggle acts only on this page's chart.
        RTL_LTR_Axis(bazdehsarmayegozaribolandmodat_chart)
    End Sub
    '******************************************************************************  Sood Arzyabi Har Sahm *********************************************************************
    Private Sub fetch_nesbat_soodeharsahm()
        ' Same pipeline as the long-term investment routine, but it selects
        ' arzyabi_soode_har_sahm_eps into a table named soodeharsahm and drives the soodeharsahm
        ' controls.
        Dim bdasm_ds As New DataSet
        Dim bdasm_da As New OleDb.OleDbDataAdapter
        Dim periodFilter As String = Nothing
        Dim periods As New List(Of String)
        Try
            ' ***************************************** make filter
            For t As Integer = 0 To nesbathagrid.Columns.Count - 1
                ' Periods and placeholders are added inside the same loop, so the parameter list
                ' and the "?" order stay aligned.
                If nesbathagrid.Rows(0).Cells(t).Tag = True Then
                    If periodFilter <> Nothing Then
                        periodFilter &= " OR financial_period=?"
                    Else
                        periodFilter &= " financial_period=?"
                    End If
                    periods.Add(Convert.ToString(nesbathagrid.Rows(0).Cells(t).Value))
                End If
            Next
            ' When no cell is tagged, all of the company's periods are loaded.
            If periodFilter = Nothing Then
                strSql = "SELECT " &
                                 "financial_period," &
                                 "arzyabi_soode_har_sahm_eps " &
                                 "FROM nesbat_mali WHERE company_id=" + Company_ID.ToString() & " order by financial_period"
            Else
                strSql = "SELECT " &
                             "financial_period," &
                              "arzyabi_soode_har_sahm_eps " &
                              "FROM nesbat_mali WHERE company_id=" + Company_ID.ToString + " AND (" + periodFilter + " ) order by financial_period"
            End If
            con.Open()

            bdasm_da = New OleDb.OleDbDataAdapter(strSql, con)
            For Each filterValue As String In periods
                bdasm_da.SelectCommand.Parameters.AddWithValue("?", filterValue)
            Next
            bdasm_ds.Clear()
            ' The table name given to Fill is just a label; the code below reads Tables(0).
            bdasm_da.Fill(bdasm_ds, "soodeharsahm")
            con.Close()
            ' ********************************  Fill Grid
            Dim transposedTable As DataTable = TransposeTBL(bdasm_ds.Tables(0))
            soodeharsahm_grid.DataSource = transposedTable
            For t As Integer = 0 To soodeharsahm_grid.Columns.Count - 1
                soodeharsahm_grid.Columns(t).MinWidth = 150
                If t = 0 Then
                    soodeharsahm_grid.Columns(t).MinWidth = 220
                End If
                ' Headers again come from the first row, so an empty result ends in the Catch
                ' block.
                soodeharsahm_grid.Columns(t).HeaderText = soodeharsahm_grid.Rows(0).Cells(t).Value.ToString()
            Next
            '****************************** Fill Chart
            soodeharsahm_chart.DataSource = Nothing
            soodeharsahm_chart.Series.ClearDataBoundState()
            Dim dv As New System.Data.DataView(bdasm_ds.Tables(0))
            ' The chart lists periods in descending order, while the grid keeps the ascending SQL
            ' order.
            dv.Sort = "financial_period DESC"
            soodeharsahm_chart.ChartTitle.TextBlock.Text = "سود هر سهم (EPS) " & soodeharsahm_comp.Text
            soodeharsahm_chart.DataManager.DataSource = dv
            soodeharsahm_chart.DataManager.LabelsColumn = "financial_period"
            soodeharsahm_chart.Series(0).Name = "arzyabi_soode_har_sahm_eps"
            soodeharsahm_chart.PlotArea.XAxis.DataLabelsColumn = "financial_period"
            soodeharsahm_chart.PlotArea.XAxis.Appearance.LabelAppearance.RotationAngle = 300
            soodeharsahm_chart.PlotArea.YAxis.Visible = Styles.ChartAxisVisibility.True
            soodeharsahm_chart.PlotArea.YAxis2.Visible = Styles.ChartAxisVisibility.False
            soodeharsahm_chart.PlotArea.Appearance.Dimensions.Margins.Bottom = Styles.Unit.Percentage(20)
            soodeharsahm_chart.PlotArea.Appearance.Dimensions.Margins.Left = Styles.Unit.Percentage(20)
            ' Binding must happen before the Items.Count test below; otherwise the count would not
            ' reflect the new data.
            soodeharsahm_chart.DataBind()
            soodeharsahm_chart.Series(0).Appearance.ShowLabels = True
            soodeharsahm_chart.Series(0).Appearance.LabelAppearance.Visible = True
            ' Fewer than 6 EPS points get 15 percent bars; 6 or more reset the width to 0.
            If soodeharsahm_chart.Series(0).Items.Count < 6 Then
                soodeharsahm_chart.Series(0).Appearance.BarWidthPercent = 15
            Else
                soodeharsahm_chart.Series(0).Appearance.BarWidthPercent = 0
            End If
            chart_line_setting(soodeharsahm_chart)
            soodeharsahm_chart.Update()

        Catch
            ' As in the other fetch routine, any failure closes con, shows the error box and logs
            ' the routine name.
            con.Close()
            RadMessageBox.Show(Me, "خطایی رخ داده لطفا دوباره امتحان کنید", "خطا", MessageBoxButtons.OK, Telerik.WinControls.RadMessageIcon.Error)
            Logwrite("err: Please See fetch_nesbat_soodeharsahm Sub")
        End Try
    End Sub

    Private Sub soodeharsahm_btn_color_Click(sender As System.Object, e As System.EventArgs) Handles soodeharsahm_btn_color.Click
        chart_color(soodeharsahm_chart)
    End Sub

    Private Sub soodeharsahm_btn_pie_Click(sender As System.Object, e As System.EventArgs) Handles soodeharsahm_btn_pie.Click
        chart_type_pie(soodeharsahm_chart)
    End Sub

    Private Sub soodeharsahm_btn_line_Click(sender As System.Object, e As System.EventArgs) Handles soodeharsahm_btn_line.Click
        chart_type_line(soodeharsahm_chart)
    End Sub

    Private Sub soodeharsahm_btn_bar_Click(sender As System.Object, e As System.EventArgs) Handles soodeharsahm_btn_bar.Click
        chart_type_bar(soodeharsahm_chart)
    End Sub

    Private Sub soodeharsahm_comp_SelectedIndexChanged(sender As System.Object, e As Telerik.WinControls.UI.Data.PositionChangedEventArgs) Handles soodeharsahm_comp.SelectedIndexChanged
        ' The caption checked here differs from this page's chart and export title text, so the
        ' two must not be confused when editing either one.
        If pages.SelectedPage.Text = "سود عایدی هر سهم (EPS)" Then
            fetch_nesbat_soodeharsahm()
        End If
    End Sub

    Private Sub soodeharsahm_btn_chart_exp_Click(sender As System.Object, e As System.EventArgs) Handles soodeharsahm_btn_chart_exp.Click
        export_chart(soodeharsahm_chart)
    End Sub

    Private Sub soodeharsahm_btn_excel_exp_Click(sender As System.Object, e As System.EventArgs) Handles soodeharsahm_btn_excel_exp.Click
        Try
            Dim saveDialog As New SaveFileDialog()
            saveDialog.Filter = "Excel (*.xls)|*.xls"
            If saveDialog.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                export_progress.Text = "Exporting to Excel..."
                export_progress.Value1 = 0
                export_progress.Visible = True
                ' The font and alignment are set before the worker starts, so the exported sheet
                ' uses the right-aligned layout.
                soodeharsahm_grid.Font = New Drawing.Font("B Nazanin", 12, FontStyle.Regular)
                For i As Integer = 0 To soodeharsahm_grid.Columns.Count - 1
                    soodeharsahm_grid.MasterTemplate.Columns(i).TextAlignment = ContentAlignment.MiddleRight
                Next

                ' The parameter object is filled before
                ' Start, the same as on the other pages.
                Dim exportThread As New Thread(AddressOf RunExportToExcelML)
                ExportParamObj.path = saveDialog.FileName
                ' The title for the exported sheet is the EPS label plus the company currently
                ' selected in soodeharsahm_comp.
                ExportParamObj.title = "سود هر سهم (EPS) " & soodeharsahm_comp.Text
                ExportParamObj.grid = soodeharsahm_grid
                ExportParamObj.progress = export_progress
                exportThread.Start(ExportParamObj)
            End If
        Catch
            ' An export failure is only logged, with no message shown to the user.
            Logwrite("err: Please See soodeharsahm_btn_excel_exp_Click Sub")
        End Try
    End Sub

    Private Sub soodeharsahm_lb_formula_Click(sender As System.Object, e As System.EventArgs) Handles soodeharsahm_lb_formula.Click
        ' The formula key matches the soodeharsahm control prefix.
        Get_formula("soodeharsahm")
    End Sub

    Private Sub soodeharsahm_btn_align_Click(sender As System.Object, e As System.EventArgs) Handles soodeharsahm_btn_align.Click
        ' The axis toggle changes only the EPS chart, leaving the grid and the other pages
        ' unchanged.
        RTL_LTR_Axis(soodeharsahm_chart)
    End Sub
End Class
