' Three near-identical sections load one per-period column of nesbat_mali for the current
' Company_ID and show it as a grid and a chart. Periods come from row 0 of nesbathagrid: each
' column whose row-0 cell Tag is True adds one placeholder to the WHERE clause and one positional
' OleDb parameter, and if none are tagged every period is loaded. Each fetch goes connection,
' adapter, TransposeTBL, grid, DataView sorted newest first, chart bind, then styling. The
' sections share the form-level con, strSql, Company_ID, nesbathagrid, export_progress and
' ExportParamObj, so they can only run one at a time on the UI thread. Button handlers pass their
' own chart or grid to shared helpers, and Excel export hands its grid to RunExportToExcelML on a
' new thread.
Imports System.Data.OleDb
Imports Telerik.WinControls.UI
Partial Public Class Dashboard
    Inherits Telerik.WinControls.UI.RadForm

    ''' <summary>
    ''' Loads naghdinegi_nesbat_naghdinegi per financial period into nesbatnaghdinegi_grid and
    ''' nesbatnaghdinegi_chart; the company combo and possibly other form code call it again to
    ''' refresh both views.
    ''' </summary>
    Private Sub fetch_nesbat_naghdinegi()


        Dim ds As New DataSet
        Dim adp As New OleDbDataAdapter
        Try
            Dim col As Integer
            Dim periodFilter As String = Nothing
            Dim periods As New List(Of String)
            ' Walks the header row of nesbathagrid to collect the periods the user tagged,
            ' building the SQL filter and the parameter list in the same pass so their order stays
            ' matched.
            For col = 0 To nesbathagrid.Columns.Count - 1

                If nesbathagrid.Rows(0).Cells(col).Tag = True Then

                    ' The first tagged period gets no OR; in VB a Nothing string compares equal to
                    ' "", so the first pass takes the Else branch. Two tagged columns give "
                    ' financial_period=? OR financial_period=?".
                    If periodFilter <> Nothing Then
                        periodFilter = periodFilter + " OR financial_period=?"
                    Else
                        periodFilter = periodFilter + " financial_period=?"
                    End If
                    ' The cell value is stored as a string and later bound to the matching "?" in
                    ' the same order it was added.
                    periods.Add(Convert.ToString(nesbathagrid.Rows(0).Cells(col).Value))
                End If
            Next

            ' With no tagged column the filter stays Nothing, and the query returns every period
            ' of the company in ascending order.
            If periodFilter = Nothing Then

                strSql = "SELECT financial_period,naghdinegi_nesbat_naghdinegi FROM nesbat_mali WHERE company_id=" + Company_ID.ToString + " order by financial_period"

            Else

                ' The parentheses keep the OR chain grouped so the company_id condition applies to
                ' every period.
                strSql = "SELECT financial_period,naghdinegi_nesbat_naghdinegi FROM nesbat_mali WHERE company_id=" + Company_ID.ToString + " AND (" + periodFilter + " ) order by financial_period"

            End If

            ' The connection is opened here and closed after Fill; if anything throws before the
            ' close, the Catch block closes it.
            con.Open()
            adp = New OleDbDataAdapter(strSql, con)
            ' OleDb binds "?" placeholders by position, not by name, so adding parameters in list
            ' order is what pairs each period with its placeholder.
            For Each period As String In periods
                adp.SelectCommand.Parameters.AddWithValue("?", period)
            Next
            ds.Clear()
            adp.Fill(ds, "nesbatnaghdinegi")
            con.Close()

            Dim transposedTable As New DataTable
            ' The grid is bound to the table TransposeTBL returns, not to the query result
            ' directly; the chart below still uses the untransposed ds.Tables(0).
            transposedTable = TransposeTBL(ds.Tables(0))

            nesbatnaghdinegi_grid.DataSource = transposedTable

            ' Column 0 gets a wider minimum (220 instead of 150), and each header is copied from
            ' that column's first-row cell, so the first row of the returned table acts as the
            ' header labels.
            For col = 0 To nesbatnaghdinegi_grid.Columns.Count - 1
                nesbatnaghdinegi_grid.Columns(col).MinWidth = 150
                If col = 0 Then
                    nesbatnaghdinegi_grid.Columns(col).MinWidth = 220
                End If
                nesbatnaghdinegi_grid.Columns(col).HeaderText = nesbatnaghdinegi_grid.Rows(0).Cells(col).Value.ToString
            Next

            ' Clearing the old data source and bound state stops the previous company's or period
            ' selection's series from mixing with the new binding.
            nesbatnaghdinegi_chart.DataSource = Nothing
            nesbatnaghdinegi_chart.Series.ClearDataBoundState()

            ' The query returns ascending periods for the grid, but the chart reads a view sorted
            ' descending, so its bars run from the latest period to the earliest.
            Dim dv As New DataView(ds.Tables(0))
            dv.Sort = "financial_period DESC"

            nesbatnaghdinegi_chart.ChartTitle.TextBlock.Text = "نسبت نقدینگی " + nesbatnaghdinegi_comp.Text
            ' Labels are taken from financial_period both in the data manager and on the X axis,
            ' and the series is named after the value column the query selected.
            nesbatnaghdinegi_chart.DataManager.DataSource = dv
            nesbatnaghdinegi_chart.DataManager.LabelsColumn = "financial_period"
            nesbatnaghdinegi_chart.Series(0).Name = "naghdinegi_nesbat_naghdinegi"
            nesbatnaghdinegi_chart.PlotArea.XAxis.DataLabelsColumn = "financial_period"

            ' A 300 degree rotation tilts each period label 60 degrees below horizontal; the 20
            ' percent bottom and left margins below leave room for these labels and the Y axis
            ' values.
            nesbatnaghdinegi_chart.PlotArea.XAxis.Appearance.LabelAppearance.RotationAngle = 300
            nesbatnaghdinegi_chart.PlotArea.YAxis.Visible = Telerik.Charting.Styles.ChartAxisVisibility.[True]

            nesbatnaghdinegi_chart.PlotArea.YAxis2.Visible = Telerik.Charting.Styles.ChartAxisVisibility.[False]

            nesbatnaghdinegi_chart.PlotArea.Appearance.Dimensions.Margins.Bottom = Telerik.Charting.Styles.Unit.Percentage(20)
            nesbatnaghdinegi_chart.PlotArea.Appearance.Dimensions.Margins.Left = Telerik.Charting.Styles.Unit.Percentage(20)


            ' DataBind must run before the label and bar-width settings, because the series items
            ' they read and style exist only after binding.
            nesbatnaghdinegi_chart.DataBind()

            '*********** enable show values
            nesbatnaghdinegi_chart.Series(0).Appearance.ShowLabels = True
            nesbatnaghdinegi_chart.Series(0).Appearance.LabelAppearance.Visible = True

            '*********** control bar width

            If nesbatnaghdinegi_chart.Series(0).Items.Count < 6 Then
                ' Fewer than six periods, such as four, give bars at 15 percent width; six or more
                ' set BarWidthPercent to 0.
                nesbatnaghdinegi_chart.Series(0).Appearance.BarWidthPercent = 15
            Else
                nesbatnaghdinegi_chart.Series(0).Appearance.BarWidthPercent = 0
            End If

            ' The shared line styling and Update run last so they act on the fully bound and
            ' styled series.
            chart_line_setting(nesbatnaghdinegi_chart)
            nesbatnaghdinegi_chart.Update()
        Catch
            ' Any exception in the fetch lands here: the connection is closed, the user gets an
            ' error box and the log names this sub.
            con.Close()

            RadMessageBox.Show(Me, "خطایی رخ داده لطفا دوباره امتحان کنید", "خطا", MessageBoxButtons.OK, Telerik.WinControls.RadMessageIcon.Error)
            Logwrite("err: Please See fetch_nesbat_naghdinegi Sub")
        End Try
    End Sub

    ''' <summary>
    ''' Each button handler in this section passes nesbatnaghdinegi_chart to a shared helper that
    ''' changes its color or chart type.
    ''' </summary>
    Private Sub nesbatnaghdinegi_btn_color_Click(sender As Object, e As EventArgs) Handles nesbatnaghdinegi_btn_color.Click
        chart_color(nesbatnaghdinegi_chart)
    End Sub

    Private Sub nesbatnaghdinegi_btn_pie_Click(sender As Object, e As EventArgs) Handles nesbatnaghdinegi_btn_pie.Click
        chart_type_pie(nesbatnaghdinegi_chart)
    End Sub

    Private Sub nesbatnaghdinegi_btn_line_Click(sender As Object, e As EventArgs) Handles nesbatnaghdinegi_btn_line.Click
        chart_type_line(nesbatnaghdinegi_chart)
    End Sub

    Private Sub nesbatnaghdinegi_btn_bar_Click(sender As Object, e As EventArgs) Handles nesbatnaghdinegi_btn_bar.Click
        chart_type_bar(nesbatnaghdinegi_chart)
    End Sub

    Private Sub nesbatnaghdinegi_comp_SelectedIndexChanged(sender As Object, e As Telerik.WinControls.UI.Data.PositionChangedEventArgs) Handles nesbatnaghdinegi_comp.SelectedIndexChanged
        ' Refetches on a company change only when the selected page caption matches this section,
        ' so combo changes on hidden pages do not query the database.
        If pages.SelectedPage.Text = "نسبت نقدینگی" Then
            fetch_nesbat_naghdinegi()
        End If
    End Sub

    Private Sub nesbatnaghdinegi_btn_chart_exp_Click(sender As Object, e As EventArgs) Handles nesbatnaghdinegi_btn_chart_exp.Click
        export_chart(nesbatnaghdinegi_chart)
    End Sub

    ''' <summary>
    ''' Exports nesbatnaghdinegi_grid to an .xls file on a background thread, showing progress in
    ''' the shared export_progress control.
    ''' </summary>
    Private Sub nesbatnaghdinegi_btn_excel_exp_Click(sender As Object, e As EventArgs) Handles nesbatnaghdinegi_btn_excel_exp.Click
        Try
            Dim saveDialog As New SaveFileDialog()
            saveDialog.Filter = "Excel (*.xls)|*.xls"
            ' Nothing happens unless the user confirms a file name; cancelling leaves the grid and
            ' progress bar untouched.
            If (saveDialog.ShowDialog(Me) = System.Windows.Forms.DialogResult.OK) Then
                export_progress.Text = "Exporting to Excel..."
                export_progress.Value1 = 0
                export_progress.Visible = True

                ' Font and right alignment are set on the grid before the export starts, so the
                ' exporter sees the grid already formatted this way.
                nesbatnaghdinegi_grid.Font = New Drawing.Font("B Nazanin", 12, FontStyle.Regular)

                Dim i As Integer

                For i = 0 To nesbatnaghdinegi_grid.Columns.Count - 1

                    nesbatnaghdinegi_grid.MasterTemplate.Columns(i).TextAlignment = ContentAlignment.MiddleRight

                Next

                ' RunExportToExcelML receives ExportParamObj as its thread parameter; all four
                ' fields are filled before Start so the worker sees the path, title, grid and
                ' progress control for this section.
                Dim ExportThread As New Threading.Thread(AddressOf RunExportToExcelML)

                ExportParamObj.path = saveDialog.FileName
                ExportParamObj.title = "نسبت نقدینگی " + nesbatnaghdinegi_comp.Text
                ExportParamObj.grid = nesbatnaghdinegi_grid
                ExportParamObj.progress = export_progress

                ' The handler returns right after starting the thread, so export runs while the
                ' form stays responsive.
                ExportThread.Start(ExportParamObj)


            End If
        Catch
            ' Export failures here are only logged; unlike the fetch subs, no message box is
            ' shown.
            Logwrite("err: Please See nesbatnaghdinegi_btn_excel_exp_Click Sub")
        End Try
    End Sub

    ''' <summary>
    ''' Clicking the formula label asks Get_formula for the entry keyed "nesbatnaghdinegi".
    ''' </summary>
    Private Sub nesbatnaghdinegi_lb_formula_Click(sender As Object, e As EventArgs) Handles nesbatnaghdinegi_lb_formula.Click
        Get_formula("nesbatnaghdinegi")
    End Sub

    ''' <summary>
    ''' Toggles the axis direction of this section's chart through the shared RTL_LTR_Axis helper.
    ''' </summary>
    Private Sub nesbatnaghdinegi_btn_align_Click(sender As Object, e As EventArgs) Handles nesbatnaghdinegi_btn_align.Click
        RTL_LTR_Axis(nesbatnaghdinegi_chart)
    End Sub



    ''' <summary>
    ''' Same flow as fetch_nesbat_naghdinegi but for the naghdinegi_forge_tadafoie column, feeding
    ''' nesbatforje_grid and nesbatforje_chart.
    ''' </summary>
    Private Sub fetch_nesbat_forje()


        Dim ds As New DataSet
        Dim adp As New OleDbDataAdapter


        Try
            Dim col As Integer
            Dim periodFilter As String = Nothing
            Dim periods As New List(Of String)
            ' Period selection still comes from nesbathagrid, so all three sections filter on the
            ' same tagged periods.
            For col = 0 To nesbathagrid.Columns.Count - 1

                If nesbathagrid.Rows(0).Cells(col).Tag = True Then

                    If periodFilter <> Nothing Then
                        periodFilter = periodFilter + " OR financial_period=?"
                    Else
                        periodFilter = periodFilter + " financial_period=?"
                    End If
                    periods.Add(Convert.ToString(nesbathagrid.Rows(0).Cells(col).Value))
                End If
            Next

            ' An untagged header row again means no period filter, only the company condition.
            If periodFilter = Nothing Then

                strSql = "SELECT financial_period,naghdinegi_forge_tadafoie FROM nesbat_mali WHERE company_id=" + Company_ID.ToString + " order by financial_period"

            Else

                strSql = "SELECT financial_period,naghdinegi_forge_tadafoie FROM nesbat_mali WHERE company_id=" + Company_ID.ToString + " AND (" + periodFilter + " ) order by financial_period"

            End If

            con.Open()
            adp = New OleDbDataAdapter(strSql, con)
            ' Parameters are added in the same order the placeholders were appended, which
            ' positional OleDb binding relies on.
            For Each period As String In periods
                adp.SelectCommand.Parameters.AddWithValue("?", period)
            Next
            ds.Clear()
            adp.Fill(ds, "nesbatforje")
            con.Close()

            ' The grid gets the table from TransposeTBL, with its first-row cells used as column
            ' headers in the loop below.
            Dim transposedTable As DataTable = TransposeTBL(ds.Tables(0))

            nesbatforje_grid.DataSource = transposedTable

            For col = 0 To nesbatforje_grid.Columns.Count - 1
                nesbatforje_grid.Columns(col).MinWidth = 150
                If col = 0 Then
                    nesbatforje_grid.Columns(col).MinWidth = 220
                End If
                nesbatforje_grid.Columns(col).HeaderText = nesbatforje_grid.Rows(0).Cells(col).Value.ToString
            Next

            nesbatforje_chart.DataSource = Nothing
            nesbatforje_chart.Series.ClearDataBoundState()

            Dim dv As New DataView(ds.Tables(0))
            ' The chart view is sorted descending while the grid keeps the query's ascending
            ' order.
            dv.Sort = "financial_period DESC"

            nesbatforje_chart.ChartTitle.TextBlock.Text = "نسبت فرجه تدافعی " + nesbatforje_comp.Text
            nesbatforje_chart.DataManager.DataSource = dv
            nesbatforje_chart.DataManager.LabelsColumn = "financial_period"
            nesbatforje_chart.Series(0).Name = "naghdinegi_forge_tadafoie"
            nesbatforje_chart.PlotArea.XAxis.DataLabelsColumn = "financial_period"

            nesbatforje_chart.PlotArea.XAxis.Appearance.LabelAppearance.RotationAngle = 300
            nesbatforje_chart.PlotArea.YAxis.Visible = Telerik.Charting.Styles.ChartAxisVisibility.[True]

            nesbatforje_chart.PlotArea.YAxis2.Visible = Telerik.Charting.Styles.ChartAxisVisibility.[False]

            nesbatforje_chart.PlotArea.Appearance.Dimensions.Margins.Bottom = Telerik.Charting.Styles.Unit.Percentage(20)
            nesbatforje_chart.PlotArea.Appearance.Dimensions.Margins.Left = Telerik.Charting.Styles.Unit.Percentage(20)

            ' Binding first makes Series(0).Items available for the label settings and the
            ' six-item bar-width check.
            nesbatforje_chart.DataBind()

            '*********** enable show values
            nesbatforje_chart.Series(0).Appearance.ShowLabels = True
            nesbatforje_chart.Series(0).Appearance.LabelAppearance.Visible = True

            '*********** control bar width

            If nesbatforje_chart.Series(0).Items.Count < 6 Then
                ' With fewer than six periods bars are set to 15 percent width; otherwise to 0.
                nesbatforje_chart.Series(0).Appearance.BarWidthPercent = 15
            Else
                nesbatforje_chart.Series(0).Appearance.BarWidthPercent = 0
            End If

            chart_line_setting(nesbatforje_chart)
            nesbatforje_chart.Update()
        Catch
            ' Errors close the shared connection, show the error box and log this sub's name.
            con.Close()

            RadMessageBox.Show(Me, "خطایی رخ داده لطفا دوباره امتحان کنید", "خطا", MessageBoxButtons.OK, Telerik.WinControls.RadMessageIcon.Error)
            Logwrite("err: Please See fetch_nesbat_forje Sub")
        End Try
    End Sub

    Private Sub nesbatforje_btn_color_Click(sender As Object, e As EventArgs) Handles nesbatforje_btn_color.Click
        chart_color(nesbatforje_chart)
    End Sub

    Private Sub nesbatforje_btn_pie_Click(sender As Object, e As EventArgs) Handles nesbatforje_btn_pie.Click
        chart_type_pie(nesbatforje_chart)
    End Sub

    Private Sub nesbatforje_btn_line_Click(sender As Object, e As EventArgs) Handles nesbatforje_btn_line.Click
        chart_type_line(nesbatforje_chart)
    End Sub

    Private Sub nesbatforje_btn_bar_Click(sender As Object, e As EventArgs) Handles nesbatforje_btn_bar.Click
        chart_type_bar(nesbatforje_chart)
    End Sub

    ''' <summary>
    ''' The page check uses this section's own page caption, which is not the same text as its chart
    ''' title prefix.
    ''' </summary>
    Private Sub nesbatforje_comp_SelectedIndexChanged(sender As Object, e As Telerik.WinControls.UI.Data.PositionChangedEventArgs) Handles nesbatforje_comp.SelectedIndexChanged
        If pages.SelectedPage.Text = "فرجه تدافعی" Then
            fetch_nesbat_forje()
        End If
    End Sub

    Private Sub nesbatforje_btn_chart_exp_Click(sender As Object, e As EventArgs) Handles nesbatforje_btn_chart_exp.Click
        export_chart(nesbatforje_chart)
    End Sub

    ''' <summary>
    ''' Excel export for nesbatforje_grid; it reuses the shared ExportParamObj and export_progress
    ''' like the other sections.
    ''' </summary>
    Private Sub nesbatforje_btn_excel_exp_Click(sender As Object, e As EventArgs) Handles nesbatforje_btn_excel_exp.Click
        Try
            Dim saveDialog As New SaveFileDialog()
            saveDialog.Filter = "Excel (*.xls)|*.xls"
            If (saveDialog.ShowDialog(Me) = System.Windows.Forms.DialogResult.OK) Then
                export_progress.Text = "Exporting to Excel..."
                export_progress.Value1 = 0
                export_progress.Visible = True

                nesbatforje_grid.Font = New Drawing.Font("B Nazanin", 12, FontStyle.Regular)

                Dim i As Integer

                For i = 0 To nesbatforje_grid.Columns.Count - 1

                    nesbatforje_grid.MasterTemplate.Columns(i).TextAlignment = ContentAlignment.MiddleRight

                Next

                ' The worker thread reads the ExportParamObj fields set just below, so they must
                ' be assigned before Start.
                Dim ExportThread As New Threading.Thread(AddressOf RunExportToExcelML)

                ExportParamObj.path = saveDialog.FileName
                ExportParamObj.title = "نسبت فرجه تدافعی " + nesbatforje_comp.Text
                ExportParamObj.grid = nesbatforje_grid
                ExportParamObj.progress = export_progress

                ExportThread.Start(ExportParamObj)


            End If
        Catch
            Logwrite("err: Please See nesbatforje_btn_excel_exp_Click Sub")
        End Try
    End Sub

    ''' <summary>
    ''' The formula lookup key "nesbatforje" is this section's own entry for Get_formula.
    ''' </summary>
    Private Sub nesbatforje_lb_formula_Click(sender As Object, e As EventArgs) Handles nesbatforje_lb_formula.Click
        Get_formula("nesbatforje")
    End Sub

    Private Sub nesbatforje_btn_align_Click(sender As Object, e As EventArgs) Handles nesbatforje_btn_align.Click
        RTL_LTR_Axis(nesbatforje_chart)
    End Sub


    ''' <summary>
    ''' Third variant of the fetch, reading naghdinegi_daraie_jari into nesbatdaraeijari_grid and
    ''' nesbatdaraeijari_chart with the same filter, transpose and chart steps.
    ''' </summary>
    Private Sub fetch_nesbat_daraeijari()


        Dim ds As New DataSet
        Dim adp As New OleDbDataAdapter


        Try
            Dim col As Integer
            Dim periodFilter As String = Nothing
            Dim periods As New List(Of String)
            ' Tagged columns in row 0 of nesbathagrid decide which periods are queried; none
            ' tagged means all periods.
            For col = 0 To nesbathagrid.Columns.Count - 1

                If nesbathagrid.Rows(0).Cells(col).Tag = True Then

                    If periodFilter <> Nothing Then
                        periodFilter = periodFilter + " OR financial_period=?"
                    Else
                        periodFilter = periodFilter + " financial_period=?"
                    End If
                    periods.Add(Convert.ToString(nesbathagrid.Rows(0).Cells(col).Value))
                End If
            Next

            If periodFilter = Nothing Then

                strSql = "SELECT financial_period,naghdinegi_daraie_jari FROM nesbat_mali WHERE company_id=" + Company_ID.ToString + " order by financial_period"

            Else

                ' With periods tagged, the grouped OR filter is added after the company condition.
                strSql = "SELECT financial_period,naghdinegi_daraie_jari FROM nesbat_mali WHERE company_id=" + Company_ID.ToString + " AND (" + periodFilter + " ) order by financial_period"

            End If

            con.Open()
            adp = New OleDbDataAdapter(strSql, con)
            For Each period As String In periods
                ' One positional parameter is added per collected period, matching each "?" in
                ' order.
                adp.SelectCommand.Parameters.AddWithValue("?", period)
            Next
            ds.Clear()
            adp.Fill(ds, "nesbatdaraeijari")
            con.Close()

            ' As in the other fetches, the grid shows TransposeTBL's output while the chart keeps
            ' the untransposed table.
            Dim transposedTable As DataTable = TransposeTBL(ds.Tables(0))

            nesbatdaraeijari_grid.DataSource = transposedTable

            For col = 0 To nesbatdaraeijari_grid.Columns.Count - 1
                nesbatdaraeijari_grid.Columns(col).MinWidth = 150
                If col = 0 Then
                    nesbatdaraeijari_grid.Columns(col).MinWidth = 220
                End If
                nesbatdaraeijari_grid.Columns(col).HeaderText = nesbatdaraeijari_grid.Rows(0).Cells(col).Value.ToString
            Next

            nesbatdaraeijari_chart.DataSource = Nothing
            nesbatdaraeijari_chart.Series.ClearDataBoundState()

            Dim dv As New DataView(ds.Tables(0))
            ' Descending sort puts the latest period first on the chart's X axis.
            dv.Sort = "financial_period DESC"

            nesbatdaraeijari_chart.ChartTitle.TextBlock.Text = "نسبت دارایی جاری " + nesbatdaraeijari_comp.Text
            nesbatdaraeijari_chart.DataManager.DataSource = dv
            nesbatdaraeijari_chart.DataManager.LabelsColumn = "financial_period"
            nesbatdaraeijari_chart.Series(0).Name = "naghdinegi_daraie_jari"
            nesbatdaraeijari_chart.PlotArea.XAxis.DataLabelsColumn = "financial_period"

            nesbatdaraeijari_chart.PlotArea.XAxis.Appearance.LabelAppearance.RotationAngle = 300
            nesbatdaraeijari_chart.PlotArea.YAxis.Visible = Telerik.Charting.Styles.ChartAxisVisibility.[True]

            nesbatdaraeijari_chart.PlotArea.YAxis2.Visible = Telerik.Charting.Styles.ChartAxisVisibility.[False]

            nesbatdaraeijari_chart.PlotArea.Appearance.Dimensions.Margins.Bottom = Telerik.Charting.Styles.Unit.Percentage(20)
            nesbatdaraeijari_chart.PlotArea.Appearance.Dimensions.Margins.Left = Telerik.Charting.Styles.Unit.Percentage(20)


            nesbatdaraeijari_chart.DataBind()

            '*********** enable show values
            nesbatdaraeijari_chart.Series(0).Appearance.ShowLabels = True
            nesbatdaraeijari_chart.Series(0).Appearance.LabelAppearance.Visible = True

            '*********** control bar width

            If nesbatdaraeijari_chart.Series(0).Items.Count < 6 Then
                ' Bar width depends on the bound item count: under six items use 15 percent,
                ' otherwise 0.
                nesbatdaraeijari_chart.Series(0).Appearance.BarWidthPercent = 15
            Else
                nesbatdaraeijari_chart.Series(0).Appearance.BarWidthPercent = 0
            End If

            chart_line_setting(nesbatdaraeijari_chart)
            ' Update redraws the chart after all bound data and appearance settings are in place.
            nesbatdaraeijari_chart.Update()
        Catch
            con.Close()

            RadMessageBox.Show(Me, "خطایی رخ داده لطفا دوباره امتحان کنید", "خطا", MessageBoxButtons.OK, Telerik.WinControls.RadMessageIcon.Error)
            Logwrite("err: Please See fetch_nesbat_daraeijari Sub")
        End Try
    End Sub

    Private Sub nesbatdaraeijari_btn_color_Click(sender As Object, e As EventArgs) Handles nesbatdaraeijari_btn_color.Click
        chart_color(nesbatdaraeijari_chart)
    End Sub

    Private Sub nesbatdaraeijari_btn_pie_Click(sender As Object, e As EventArgs) Handles nesbatdaraeijari_btn_pie.Click
        chart_type_pie(nesbatdaraeijari_chart)
    End Sub

    Private Sub nesbatdaraeijari_btn_line_Click(sender As Object, e As EventArgs) Handles nesbatdaraeijari_btn_line.Click
        chart_type_line(nesbatdaraeijari_chart)
    End Sub

    Private Sub nesbatdaraeijari_btn_bar_Click(sender As Object, e As EventArgs) Handles nesbatdaraeijari_btn_bar.Click
        chart_type_bar(nesbatdaraeijari_chart)
    End Sub

    Private Sub nesbatdaraeijari_comp_SelectedIndexChanged(sender As Object, e As Telerik.WinControls.UI.Data.PositionChangedEventArgs) Handles nesbatdaraeijari_comp.SelectedIndexChanged
        ' Reloads only while this section's page is selected in pages.
        If pages.SelectedPage.Text = "نسبت دارایی جاری" Then
            fetch_nesbat_daraeijari()
        End If
    End Sub

    Private Sub nesbatdaraeijari_btn_chart_exp_Click(sender As Object, e As EventArgs) Handles nesbatdaraeijari_btn_chart_exp.Click
        export_chart(nesbatdaraeijari_chart)
    End Sub

    ''' <summary>
    ''' Asks for an .xls path, then formats nesbatdaraeijari_grid and hands it to RunExportToExcelML
    ''' on a new thread.
    ''' </summary>
    Private Sub nesbatdaraeijari_btn_excel_exp_Click(sender As Object, e As EventArgs) Handles nesbatdaraeijari_btn_excel_exp.Click
        Try
            Dim saveDialog As New SaveFileDialog()
            saveDialog.Filter = "Excel (*.xls)|*.xls"
            If (saveDialog.ShowDialog(Me) = System.Windows.Forms.DialogResult.OK) Then
                export_progress.Text = "Exporting to Excel..."
                export_progress.Value1 = 0
                export_progress.Visible = True

                nesbatdaraeijari_grid.Font = New Drawing.Font("B Nazanin", 12, FontStyle.Regular)

                Dim i As Integer

                For i = 0 To nesbatdaraeijari_grid.Columns.Count - 1

                    nesbatdaraeijari_grid.MasterTemplate.Columns(i).TextAlignment = ContentAlignment.MiddleRight

                Next

                Dim ExportThread As New Threading.Thread(AddressOf RunExportToExcelML)

                ExportParamObj.path = saveDialog.FileName
                ExportParamObj.title = "نسبت دارایی جاری " + nesbatdaraeijari_comp.Text
                ExportParamObj.grid = nesbatdaraeijari_grid
                ExportParamObj.progress = export_progress

                ' The thread runs in the background and reports through export_progress, so this
                ' handler returns at once.
                ExportThread.Start(ExportParamObj)


            End If
        Catch
            ' Only logged; the user sees no error box if the export setup fails.
            Logwrite("err: Please See nesbatdaraeijari_btn_excel_exp_Click Sub")
        End Try
    End Sub

    Private Sub nesbatdaraeijari_lb_formula_Click(sender As Object, e As EventArgs) Handles nesbatdaraeijari_lb_formula.Click
        ' Shows the formula stored under the key "nesbatdaraeijari".
        Get_formula("nesbatdaraeijari")
    End Sub

    Private Sub nesbatdaraeijari_btn_align_Click(sender As Object, e As EventArgs) Handles nesbatdaraeijari_btn_align.Click
        ' Switches the axis direction of nesbatdaraeijari_chart through the shared helper.
        RTL_LTR_Axis(nesbatdaraeijari_chart)
    End Sub


End Class
