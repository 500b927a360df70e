' Loads three financial ratios for the current company from the nesbat_mali table and shows each
' ratio in its own grid and chart on the dashboard. Each ratio has a fetch routine that reads the
' selected periods from row 0 of nesbathagrid and builds an OleDb query with positional parameters
' on the form-level con connection. The routine binds the TransposeTBL result to the grid, then
' binds a descending-sorted view of the raw rows to the chart. Button handlers pass that ratio's
' chart or grid to shared helpers. The combo-box handler refetches only while the ratio's tab is
' the selected page. Excel export hands the grid to RunExportToExcelML on a new thread through the
' form-level ExportParamObj.
Imports System.Drawing
Imports Telerik.WinControls
Imports Telerik.WinControls.Keyboard
Imports System.Threading
Imports System.Data.OleDb
Imports System.Data
Imports System.IO

Partial Public Class Dashboard
    Inherits Telerik.WinControls.UI.RadForm

#Region "jaryannaghdiharsahm"

    ''' <summary>
    ''' Rebuilds the first ratio's grid and chart on the UI thread, using the form-level con, strSql
    ''' and Company_ID. Any failure jumps to the Catch, so a failure before the grid is rebound
    ''' leaves the old contents on screen.
    ''' </summary>
    Private Sub fetch_nesbat_jaryannaghdiharsahm()
        Dim ds As New DataSet  'make an object of DataSet class
        Dim da As New OleDbDataAdapter()  'make an object of Data Adapter

        Try
            Dim periodFilter As String = Nothing
            Dim periods As New List(Of String)
            For i = 0 To nesbathagrid.Columns.Count - 1

                ' A period column counts as selected when row 0's cell Tag is True. Each selected
                ' column adds one placeholder to periodFilter and one value to periods, so both always stay
                ' the same length.
                If nesbathagrid.Rows(0).Cells(i).Tag = True Then
                    ' periodFilter starts as Nothing, and VB compares Nothing equal to an empty string, so
                    ' the first selected period gets no leading OR. With two periods periodFilter becomes "
                    ' financial_period=? OR financial_period=?".
                    If periodFilter <> Nothing Then
                        periodFilter += " OR financial_period=?"
                    Else
                        periodFilter += " financial_period=?"
                    End If
                    ' Concatenating with an empty string turns a cell with no value into a String,
                    ' so CStr never receives Nothing.
                    periods.Add(CStr(nesbathagrid.Rows(0).Cells(i).Value & ""))
                End If
            Next
            ' If no period is tagged, periodFilter is still Nothing and the query returns every
            ' period stored for the company. Otherwise the OR list is wrapped in parentheses so it
            ' stays inside the AND, e.g. "company_id=7 AND ( financial_period=? OR
            ' financial_period=? )".
            If periodFilter = Nothing Then
                strSql = "SELECT financial_period,arzyabi_jaryan_naghdi_har_sahm FROM nesbat_mali WHERE company_id=" + Company_ID.ToString + " order by financial_period"
            Else
                strSql = "SELECT financial_period,arzyabi_jaryan_naghdi_har_sahm FROM nesbat_mali WHERE company_id=" + Company_ID.ToString + " AND (" + periodFilter + " ) order by financial_period"
            End If
            ' The connection is needed only for Fill, so it is closed before any of the grid and
            ' chart work below.
            con.Open()
            ' This adapter replaces the one made in the declaration. Its SelectCommand must
            ' receive every parameter before Fill runs.
            da = New OleDbDataAdapter(strSql, con)
            For Each period In periods
                ' OleDb binds "?" placeholders by position, not by name, so the values must be
                ' added in the same order the placeholders were appended to periodFilter; looping over
                ' periods keeps that order.
                da.SelectCommand.Parameters.AddWithValue("?", period)
            Next
            ds.Clear()

            ' Fill names the table after the ratio, and the code below reads it as ds.Tables(0).
            ' That is the same table because ds was created empty in this routine.
            da.Fill(ds, "jaryannaghdiharsahm")

            con.Close()

            'make a table to hold the transposed data
            Dim transposedTable As New DataTable()

            'aligner method for transposing contents
            transposedTable = TransposeTBL(ds.Tables(0))

            jaryannaghdiharsahm_grid.DataSource = transposedTable

            ' Every column gets a minimum width of 150 and the first column 220. Each header
            ' caption is copied from row 0 of the same column, so this loop relies on the bound
            ' table having at least one row.
            For i = 0 To jaryannaghdiharsahm_grid.Columns.Count - 1
                jaryannaghdiharsahm_grid.Columns(i).MinWidth = 150
                If i = 0 Then
                    jaryannaghdiharsahm_grid.Columns(i).MinWidth = 220
                End If

                jaryannaghdiharsahm_grid.Columns(i).HeaderText = jaryannaghdiharsahm_grid.Rows(0).Cells(i).Value.ToString
            Next

            ' The chart is unbound and its series' bound state cleared before the new view is
            ' attached, so each refetch starts the chart from an empty binding.
            jaryannaghdiharsahm_chart.DataSource = Nothing
            jaryannaghdiharsahm_chart.Series.ClearDataBoundState()

            Dim dv As DataView
            dv = New DataView(ds.Tables(0))

            ' The SQL returns periods ascending, and the grid keeps that order. This view reverses
            ' it, so with periods P1 < P2 < P3 the chart items run P3, P2, P1.
            dv.Sort = "financial_period DESC"
            jaryannaghdiharsahm_chart.ChartTitle.TextBlock.Text = "جریان نقدی هر سهم " + jaryannaghdiharsahm_comp.Text

            jaryannaghdiharsahm_chart.DataManager.DataSource = dv
            ' financial_period is named both as the data manager's label column and as the X axis
            ' label column, so each item is labelled with its period.
            jaryannaghdiharsahm_chart.DataManager.LabelsColumn = "financial_period"

            ' The series takes the name of the value column, which is the only column in the query
            ' besides financial_period.
            jaryannaghdiharsahm_chart.Series(0).Name = "arzyabi_jaryan_naghdi_har_sahm"

            jaryannaghdiharsahm_chart.PlotArea.XAxis.DataLabelsColumn = "financial_period"

            jaryannaghdiharsahm_chart.PlotArea.XAxis.Appearance.LabelAppearance.RotationAngle = 300
            jaryannaghdiharsahm_chart.PlotArea.YAxis.Visible = Telerik.Charting.Styles.ChartAxisVisibility.True
            jaryannaghdiharsahm_chart.PlotArea.YAxis2.Visible = Telerik.Charting.Styles.ChartAxisVisibility.False

            jaryannaghdiharsahm_chart.PlotArea.Appearance.Dimensions.Margins.Bottom = Telerik.Charting.Styles.Unit.Percentage(20)
            jaryannaghdiharsahm_chart.PlotArea.Appearance.Dimensions.Margins.Left = Telerik.Charting.Styles.Unit.Percentage(20)

            ' DataBind fills Series(0).Items from the view. The label and bar-width settings come
            ' after it, so Items.Count reflects the newly bound rows.
            jaryannaghdiharsahm_chart.DataBind()

            jaryannaghdiharsahm_chart.Series(0).Appearance.ShowLabels = True
            jaryannaghdiharsahm_chart.Series(0).Appearance.LabelAppearance.Visible = True
            ' Up to five items get a bar width of 15 percent, and six or more get 0. For example,
            ' 4 selected periods give 15 and 8 give 0.
            If jaryannaghdiharsahm_chart.Series(0).Items.Count < 6 Then
                jaryannaghdiharsahm_chart.Series(0).Appearance.BarWidthPercent = 15
            Else
                jaryannaghdiharsahm_chart.Series(0).Appearance.BarWidthPercent = 0
            End If

            chart_line_setting(jaryannaghdiharsahm_chart)

            ' Update comes last, so the chart redraws with the data and appearance set above.
            jaryannaghdiharsahm_chart.Update()
        Catch ex As Exception
            ' Close runs again here because the exception may come from Open, Fill or any later
            ' step, and closing an OleDbConnection that is already closed does nothing. The user
            ' sees a generic error box, and the log records only the routine name, not ex.
            con.Close()
            RadMessageBox.Show(Me, "خطایی رخ داده لطفا دوباره امتحان کنید", "خطا", MessageBoxButtons.OK, Telerik.WinControls.RadMessageIcon.Error)
            Logwrite("err: Please See fetch_nesbat_jaryannaghdiharsahm Sub")
        End Try

    End Sub

    ''' <summary>
    ''' The chart-type and colour buttons each pass this ratio's chart to a shared helper. The other
    ''' ratios call the same helpers with their own charts.
    ''' </summary>
    Private Sub jaryannaghdiharsahm_btn_color_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles jaryannaghdiharsahm_btn_color.Click
        chart_color(jaryannaghdiharsahm_chart)
    End Sub
    Private Sub jaryannaghdiharsahm_btn_pie_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles jaryannaghdiharsahm_btn_pie.Click
        chart_type_pie(jaryannaghdiharsahm_chart)
    End Sub
    Private Sub jaryannaghdiharsahm_btn_line_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles jaryannaghdiharsahm_btn_line.Click
        chart_type_line(jaryannaghdiharsahm_chart)
    End Sub
    Private Sub jaryannaghdiharsahm_btn_bar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles jaryannaghdiharsahm_btn_bar.Click
        chart_type_bar(jaryannaghdiharsahm_chart)
    End Sub
    Private Sub jaryannaghdiharsahm_comp_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As Telerik.WinControls.UI.Data.PositionChangedEventArgs) Handles jaryannaghdiharsahm_comp.SelectedIndexChanged
        ' The refetch runs only when the selected tab's text equals this ratio's caption exactly,
        ' so changing the combo while another page is shown does not query the database.
        If pages.SelectedPage.Text = "جریان نقدی هر سهم" Then
            fetch_nesbat_jaryannaghdiharsahm()
        End If
    End Sub
    Private Sub jaryannaghdiharsahm_btn_chart_exp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles jaryannaghdiharsahm_btn_chart_exp.Click
        ' export_chart receives this ratio's chart, the same way the chart-type buttons do.
        export_chart(jaryannaghdiharsahm_chart)
    End Sub
    Private Sub jaryannaghdiharsahm_btn_excel_exp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles jaryannaghdiharsahm_btn_excel_exp.Click
        ' Cancelling the dialog does nothing. Errors in this handler are only logged, with no
        ' message box. An exception raised on the export thread is not caught by this Try.
        Try

            Dim saveDialog As New SaveFileDialog()
            saveDialog.Filter = "Excel (*.xls)|*.xls"

            If saveDialog.ShowDialog(Me) = DialogResult.OK Then

                ' The progress bar is reset to 0 and shown before the export thread starts.
                export_progress.Text = "Exporting to Excel..."
                export_progress.Value1 = 0
                export_progress.Visible = True

                ' change the font of columns
                jaryannaghdiharsahm_grid.Font = New Font("B Nazanin", 12, FontStyle.Regular)
                ' The font and right alignment are applied to the on-screen grid itself, so they
                ' remain after the export finishes.
                For i = 0 To jaryannaghdiharsahm_grid.Columns.Count - 1
                    ' align the text to right 
                    jaryannaghdiharsahm_grid.MasterTemplate.Columns(i).TextAlignment = ContentAlignment.MiddleRight
                Next

                ' RunExportToExcelML runs on its own thread, so this handler returns as soon as the
                ' thread starts.
                Dim exportThread As New Thread(AddressOf RunExportToExcelML)

                ' ExportParamObj is one form-level object that every Excel export handler
                ' overwrites, so it holds the path, title, grid and progress bar of the latest
                ' export. The title joins the ratio caption with the combo text.
                ExportParamObj.path = saveDialog.FileName
                ExportParamObj.title = "جریان نقدی هر سهم " + jaryannaghdiharsahm_comp.Text
                ExportParamObj.grid = jaryannaghdiharsahm_grid
                ExportParamObj.progress = export_progress

                exportThread.Start(ExportParamObj)

            End If


        Catch ex As Exception
            Logwrite("err: Please See jaryannaghdiharsahm_btn_excel_exp_Click Sub")
        End Try

    End Sub
    Private Sub jaryannaghdiharsahm_lb_formula_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles jaryannaghdiharsahm_lb_formula.Click
        ' The key passed to Get_formula is the same string as this region's name and the DataSet
        ' table name used in the fetch.
        Get_formula("jaryannaghdiharsahm")
    End Sub

    Private Sub jaryannaghdiharsahm_btn_align_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles jaryannaghdiharsahm_btn_align.Click
        ' RTL_LTR_Axis receives this ratio's chart.
        RTL_LTR_Axis(jaryannaghdiharsahm_chart)
    End Sub

#End Region

#Region "bazdehnaghdidaraie"

    ''' <summary>
    ''' Runs the same steps as fetch_nesbat_jaryannaghdiharsahm, but reads
    ''' arzyabi_bazdeh_naghdi_daraei. Both routines take their period selection from row 0 of
    ''' nesbathagrid, so the same periods apply to every ratio.
    ''' </summary>
    Private Sub fetch_nesbat_bazdehnaghdidaraie()
        Dim ds As New DataSet  'make an object of DataSet class
        Dim da As New OleDbDataAdapter()  'make an object of Data Adapter

        Try
            Dim periodFilter As String = Nothing
            Dim periods As New List(Of String)
            For i = 0 To nesbathagrid.Columns.Count - 1

                ' Each tagged column adds one placeholder and one value in the same pass, so the
                ' positional parameters line up. Three tagged columns give three ORed placeholders
                ' and three values.
                If nesbathagrid.Rows(0).Cells(i).Tag = True Then
                    If periodFilter <> Nothing Then
                        periodFilter += " OR financial_period=?"
                    Else
                        periodFilter += " financial_period=?"
                    End If
                    periods.Add(CStr(nesbathagrid.Rows(0).Cells(i).Value & ""))
                End If
            Next
            ' With nothing tagged, the query is not restricted by period.
            If periodFilter = Nothing Then
                strSql = "SELECT financial_period,arzyabi_bazdeh_naghdi_daraei FROM nesbat_mali WHERE company_id=" + Company_ID.ToString + " order by financial_period"
            Else
                strSql = "SELECT financial_period,arzyabi_bazdeh_naghdi_daraei FROM nesbat_mali WHERE company_id=" + Company_ID.ToString + " AND (" + periodFilter + " ) order by financial_period"
            End If
            con.Open()
            da = New OleDbDataAdapter(strSql, con)
            For Each period In periods
                ' Values are added in list order, which is the order their placeholders were
                ' appended.
                da.SelectCommand.Parameters.AddWithValue("?", period)
            Next
            ds.Clear()

            da.Fill(ds, "bazdehnaghdidaraie")

            con.Close()

            'make a table to hold the transposed data
            Dim transposedTable As New DataTable()

            'aligner method for transposing contents
            transposedTable = TransposeTBL(ds.Tables(0))


            ' The grid gets the transposed table, while the chart further down binds to the raw
            ' one.
            bazdehnaghdidaraie_grid.DataSource = transposedTable

            For i = 0 To bazdehnaghdidaraie_grid.Columns.Count - 1
                bazdehnaghdidaraie_grid.Columns(i).MinWidth = 150
                If i = 0 Then
                    bazdehnaghdidaraie_grid.Columns(i).MinWidth = 220
                End If

                ' Header captions come from row 0 of the bound table, so an empty result fails
                ' here and falls through to the Catch.
                bazdehnaghdidaraie_grid.Columns(i).HeaderText = bazdehnaghdidaraie_grid.Rows(0).Cells(i).Value.ToString
            Next

            bazdehnaghdidaraie_chart.DataSource = Nothing
            bazdehnaghdidaraie_chart.Series.ClearDataBoundState()

            Dim dv As DataView
            dv = New DataView(ds.Tables(0))

            ' The chart runs newest period first, the reverse of the grid's ascending order.
            dv.Sort = "financial_period DESC"
            bazdehnaghdidaraie_chart.ChartTitle.TextBlock.Text = "بازده نقدی دارایی " + bazdehnaghdidaraie_comp.Text

            bazdehnaghdidaraie_chart.DataManager.DataSource = dv
            bazdehnaghdidaraie_chart.DataManager.LabelsColumn = "financial_period"

            bazdehnaghdidaraie_chart.Series(0).Name = "arzyabi_bazdeh_naghdi_daraei"

            bazdehnaghdidaraie_chart.PlotArea.XAxis.DataLabelsColumn = "financial_period"

            bazdehnaghdidaraie_chart.PlotArea.XAxis.Appearance.LabelAppearance.RotationAngle = 300
            bazdehnaghdidaraie_chart.PlotArea.YAxis.Visible = Telerik.Charting.Styles.ChartAxisVisibility.True
            bazdehnaghdidaraie_chart.PlotArea.YAxis2.Visible = Telerik.Charting.Styles.ChartAxisVisibility.False

            bazdehnaghdidaraie_chart.PlotArea.Appearance.Dimensions.Margins.Bottom = Telerik.Charting.Styles.Unit.Percentage(20)
            bazdehnaghdidaraie_chart.PlotArea.Appearance.Dimensions.Margins.Left = Telerik.Charting.Styles.Unit.Percentage(20)
            ' DataBind must run before Items.Count is read below, or the count would not reflect
            ' this fetch.
            bazdehnaghdidaraie_chart.DataBind()

            bazdehnaghdidaraie_chart.Series(0).Appearance.ShowLabels = True
            bazdehnaghdidaraie_chart.Series(0).Appearance.LabelAppearance.Visible = True
            ' Five items give a bar width of 15 percent, and six give 0.
            If bazdehnaghdidaraie_chart.Series(0).Items.Count < 6 Then
                bazdehnaghdidaraie_chart.Series(0).Appearance.BarWidthPercent = 15
            Else
                bazdehnaghdidaraie_chart.Series(0).Appearance.BarWidthPercent = 0
            End If

            chart_line_setting(bazdehnaghdidaraie_chart)

            bazdehnaghdidaraie_chart.Update()
        Catch ex As Exception
            ' The connection is closed on every failure path, since the exception can come from
            ' Fill or any later step.
            con.Close()
            RadMessageBox.Show(Me, "خطایی رخ داده لطفا دوباره امتحان کنید", "خطا", MessageBoxButtons.OK, Telerik.WinControls.RadMessageIcon.Error)
            Logwrite("err: Please See fetch_nesbat_bazdehnaghdidaraie Sub")
        End Try

    End Sub

    Private Sub bazdehnaghdidaraie_btn_color_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bazdehnaghdidaraie_btn_color.Click
        chart_color(bazdehnaghdidaraie_chart)
    End Sub
    Private Sub bazdehnaghdidaraie_btn_pie_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bazdehnaghdidaraie_btn_pie.Click
        chart_type_pie(bazdehnaghdidaraie_chart)
    End Sub
    Private Sub bazdehnaghdidaraie_btn_line_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bazdehnaghdidaraie_btn_line.Click
        chart_type_line(bazdehnaghdidaraie_chart)
    End Sub
    Private Sub bazdehnaghdidaraie_btn_bar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bazdehnaghdidaraie_btn_bar.Click
        chart_type_bar(bazdehnaghdidaraie_chart)
    End Sub
    Private Sub bazdehnaghdidaraie_comp_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As Telerik.WinControls.UI.Data.PositionChangedEventArgs) Handles bazdehnaghdidaraie_comp.SelectedIndexChanged
        ' Refetches only while the tab captioned with this ratio's title is selected.
        If pages.SelectedPage.Text = "بازده نقدی دارایی" Then
            fetch_nesbat_bazdehnaghdidaraie()
        End If
    End Sub
    Private Sub bazdehnaghdidaraie_btn_chart_exp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bazdehnaghdidaraie_btn_chart_exp.Click
        export_chart(bazdehnaghdidaraie_chart)
    End Sub
    Private Sub bazdehnaghdidaraie_btn_excel_exp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bazdehnaghdidaraie_btn_excel_exp.Click
        ' Same export flow as the first ratio. Only this grid, the title and the chosen path go
        ' into the shared ExportParamObj.
        Try

            Dim saveDialog As New SaveFileDialog()
            saveDialog.Filter = "Excel (*.xls)|*.xls"

            If saveDialog.ShowDialog(Me) = DialogResult.OK Then

                export_progress.Text = "Exporting to Excel..."
                export_progress.Value1 = 0
                export_progress.Visible = True

                ' change the font of columns
                bazdehnaghdidaraie_grid.Font = New Font("B Nazanin", 12, FontStyle.Regular)
                For i = 0 To bazdehnaghdidaraie_grid.Columns.Count - 1
                    ' align the text to right  
                    bazdehnaghdidaraie_grid.MasterTemplate.Columns(i).TextAlignment = ContentAlignment.MiddleRight
                Next

                ' The export runs on its own thread, so the handler returns as soon as Start is
                ' called.
                Dim exportThread As New Thread(AddressOf RunExportToExcelML)

                ExportParamObj.path = saveDialog.FileName
                ExportParamObj.title = "بازده نقدی دارایی " + bazdehnaghdidaraie_comp.Text
                ExportParamObj.grid = bazdehnaghdidaraie_grid
                ExportParamObj.progress = export_progress

                exportThread.Start(ExportParamObj)

            End If


        Catch ex As Exception
            Logwrite("err: Please See bazdehnaghdidaraie_btn_excel_exp_Click Sub")
        End Try

    End Sub

    Private Sub bazdehnaghdidaraie_lb_formula_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bazdehnaghdidaraie_lb_formula.Click
        ' The key matches this region's name and the table name used in Fill.
        Get_formula("bazdehnaghdidaraie")
    End Sub

    Private Sub bazdehnaghdidaraie_btn_align_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bazdehnaghdidaraie_btn_align.Click
        RTL_LTR_Axis(bazdehnaghdidaraie_chart)
    End Sub

#End Region

#Region "tavanpardakhtsoodenaghdi"

    ''' <summary>
    ''' Same steps as the other fetch routines, reading arzyabi_tavan_pardakht_soode_naghdi_oi for
    ''' the periods tagged in row 0 of nesbathagrid.
    ''' </summary>
    Private Sub fetch_nesbat_tavanpardakhtsoodenaghdi()
        Dim ds As New DataSet  'make an object of DataSet class
        Dim da As New OleDbDataAdapter()  'make an object of Data Adapter

        Try
            Dim periodFilter As String = Nothing
            Dim periods As New List(Of String)
            For i = 0 To nesbathagrid.Columns.Count - 1

                ' One placeholder and one value per tagged column, appended in the same pass so
                ' OleDb binds them by position.
                If nesbathagrid.Rows(0).Cells(i).Tag = True Then
                    If periodFilter <> Nothing Then
                        periodFilter += " OR financial_period=?"
                    Else
                        periodFilter += " financial_period=?"
                    End If
                    periods.Add(CStr(nesbathagrid.Rows(0).Cells(i).Value & ""))
                End If
            Next
            ' An empty selection returns every period for the company. Otherwise the ORed
            ' placeholders are parenthesised inside the AND.
            If periodFilter = Nothing Then
                strSql = "SELECT financial_period,arzyabi_tavan_pardakht_soode_naghdi_oi FROM nesbat_mali WHERE company_id=" + Company_ID.ToString + " order by financial_period"
            Else
                strSql = "SELECT financial_period,arzyabi_tavan_pardakht_soode_naghdi_oi FROM nesbat_mali WHERE company_id=" + Company_ID.ToString + " AND (" + periodFilter + " ) order by financial_period"
            End If
            con.Open()
            da = New OleDbDataAdapter(strSql, con)
            ' Parameter order must follow placeholder order, because OleDb ignores the "?" names.
            For Each period In periods
                da.SelectCommand.Parameters.AddWithValue("?", period)
            Next
            ds.Clear()

            da.Fill(ds, "tavanpardakhtsoodenaghdi")

            con.Close()

            'make a table to hold the transposed data
            Dim transposedTable As New DataTable()

            'aligner method for transposing contents
            transposedTable = TransposeTBL(ds.Tables(0))

            ' The grid shows the transposed table, and the chart below binds to ds.Tables(0)
            ' directly.
            tavanpardakhtsoodenaghdi_grid.DataSource = transposedTable

            For i = 0 To tavanpardakhtsoodenaghdi_grid.Columns.Count - 1
                tavanpardakhtsoodenaghdi_grid.Columns(i).MinWidth = 150
                If i = 0 Then
                    tavanpardakhtsoodenaghdi_grid.Columns(i).MinWidth = 220
                End If

                ' Captions are taken from row 0 of the bound table, so at least one row must come
                ' back.
                tavanpardakhtsoodenaghdi_grid.Columns(i).HeaderText = tavanpardakhtsoodenaghdi_grid.Rows(0).Cells(i).Value.ToString
            Next

            tavanpardakhtsoodenaghdi_chart.DataSource = Nothing
            tavanpardakhtsoodenaghdi_chart.Series.ClearDataBoundState()

            Dim dv As DataView
            dv = New DataView(ds.Tables(0))

            ' Sorting the view descending puts the latest period first on the chart, while the
            ' grid keeps the SQL's ascending order.
            dv.Sort = "financial_period DESC"
            tavanpardakhtsoodenaghdi_chart.ChartTitle.TextBlock.Text = "توان پرداخت سود نقدی (OI) " + tavanpardakhtsoodenaghdi_comp.Text

            tavanpardakhtsoodenaghdi_chart.DataManager.DataSource = dv
            tavanpardakhtsoodenaghdi_chart.DataManager.LabelsColumn = "financial_period"

            tavanpardakhtsoodenaghdi_chart.Series(0).Name = "arzyabi_tavan_pardakht_soode_naghdi_oi"

            tavanpardakhtsoodenaghdi_chart.PlotArea.XAxis.DataLabelsColumn = "financial_period"

            tavanpardakhtsoodenaghdi_chart.PlotArea.XAxis.Appearance.LabelAppearance.RotationAngle = 300
            tavanpardakhtsoodenaghdi_chart.PlotArea.YAxis.Visible = Telerik.Charting.Styles.ChartAxisVisibility.True
            tavanpardakhtsoodenaghdi_chart.PlotArea.YAxis2.Visible = Telerik.Charting.Styles.ChartAxisVisibility.False

            tavanpardakhtsoodenaghdi_chart.PlotArea.Appearance.Dimensions.Margins.Bottom = Telerik.Charting.Styles.Unit.Percentage(20)
            tavanpardakhtsoodenaghdi_chart.PlotArea.Appearance.Dimensions.Margins.Left = Telerik.Charting.Styles.Unit.Percentage(20)
            ' Binding fills the series items that the bar-width check below counts.
            tavanpardakhtsoodenaghdi_chart.DataBind()

            tavanpardakhtsoodenaghdi_chart.Series(0).Appearance.ShowLabels = True
            tavanpardakhtsoodenaghdi_chart.Series(0).Appearance.LabelAppearance.Visible = True
            ' Fewer than six items, e.g. 3, give 15 percent bars, and six or more give 0.
            If tavanpardakhtsoodenaghdi_chart.Series(0).Items.Count < 6 Then
                tavanpardakhtsoodenaghdi_chart.Series(0).Appearance.BarWidthPercent = 15
            Else
                tavanpardakhtsoodenaghdi_chart.Series(0).Appearance.BarWidthPercent = 0
            End If

            chart_line_setting(tavanpardakhtsoodenaghdi_chart)

            tavanpardakhtsoodenaghdi_chart.Update()
        Catch ex As Exception
            ' Closing here covers a failure after Open, and the message and log match the other
            ' fetch routines.
            con.Close()
            RadMessageBox.Show(Me, "خطایی رخ داده لطفا دوباره امتحان کنید", "خطا", MessageBoxButtons.OK, Telerik.WinControls.RadMessageIcon.Error)
            Logwrite("err: Please See fetch_nesbat_tavanpardakhtsoodenaghdi Sub")
        End Try

    End Sub

    ''' <summary>
    ''' The chart buttons for this ratio pass its chart to the same shared helpers the other ratios
    ''' use.
    ''' </summary>
    Private Sub tavanpardakhtsoodenaghdi_btn_color_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tavanpardakhtsoodenaghdi_btn_color.Click
        chart_color(tavanpardakhtsoodenaghdi_chart)
    End Sub
    Private Sub tavanpardakhtsoodenaghdi_btn_pie_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tavanpardakhtsoodenaghdi_btn_pie.Click
        chart_type_pie(tavanpardakhtsoodenaghdi_chart)
    End Sub
    Private Sub tavanpardakhtsoodenaghdi_btn_line_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tavanpardakhtsoodenaghdi_btn_line.Click
        chart_type_line(tavanpardakhtsoodenaghdi_chart)
    End Sub
    Private Sub tavanpardakhtsoodenaghdi_btn_bar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tavanpardakhtsoodenaghdi_btn_bar.Click
        chart_type_bar(tavanpardakhtsoodenaghdi_chart)
    End Sub
    Private Sub tavanpardakhtsoodenaghdi_comp_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As Telerik.WinControls.UI.Data.PositionChangedEventArgs) Handles tavanpardakhtsoodenaghdi_comp.SelectedIndexChanged
        ' The page caption compared here must match this tab's text exactly, or the fetch never
        ' runs from the combo.
        If pages.SelectedPage.Text = "توان پرداخت سود نقدی (OI)" Then
            fetch_nesbat_tavanpardakhtsoodenaghdi()
        End If
    End Sub
    Private Sub tavanpardakhtsoodenaghdi_btn_chart_exp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tavanpardakhtsoodenaghdi_btn_chart_exp.Click
        ' export_chart receives this ratio's chart.
        export_chart(tavanpardakhtsoodenaghdi_chart)
    End Sub

#End Region

End Class
