' Three ratio pages are filled and controlled here. Each page charts one column of nesbat_mali:
' naghdinegi_nesbat_kefayat_naghd, naghdinegi_nesbat_gardesh_naghdi or faaliat_dovre_gardesh_kala.
' Each region follows the same path: a fetch routine reads the periods ticked in nesbathagrid and
' queries that column for the current Company_ID. It then binds a transposed copy to the region's
' grid, and binds a descending view of the raw rows to its chart. The other handlers pass the
' region's chart or grid to shared form helpers. The fetch routines share con and strSql with the
' rest of the form and close con after the fill or in their catch.
Imports System.Drawing
Imports System.Linq
Imports System.Collections.Generic
Imports System.IO
Imports Telerik.WinControls
Imports Telerik.WinControls.UI
Imports System.Threading
Imports System.Data.OleDb
Imports Telerik.Charting
Imports Telerik.Data

Partial Public Class Dashboard
    Inherits Telerik.WinControls.UI.RadForm

#Region "nesbatkefayatnaghd"
    ''' <summary>
    ''' Rebuilds the nesbatkefayatnaghd grid and chart for Company_ID, limited to the periods ticked
    ''' in nesbathagrid. Every failure, from building the filter to the final chart update, ends in
    ''' the one catch block, which closes con and shows a message rather than rethrowing.
    ''' </summary>
    Private Sub fetch_nesbat_kefayatnaghd()
        Dim ds As New DataSet
        Dim da = New OleDbDataAdapter
        Try
            ' periodFilter and periods are built in step: every ticked column adds one "?"
            ' placeholder and one value, in left-to-right column order. OleDb binds "?" by
            ' position, so the two must stay aligned.
            Dim periodFilter As String = Nothing
            Dim periods As New List(Of String)
            For i As Integer = 0 To nesbathagrid.Columns.Count - 1
                ' Only row 0 of nesbathagrid is read. A cell counts as selected when its Tag
                ' compares equal to True, and its Value is the text matched against
                ' financial_period.
                If nesbathagrid.Rows(0).Cells(i).Tag = True Then
                    ' VB treats a Nothing string as equal to "", so this test is false until the
                    ' first placeholder exists, and only later ones get " OR". Example: ticking P1
                    ' and P2 gives " financial_period=? OR financial_period=?" with periods = {P1,
                    ' P2}.
                    If periodFilter <> Nothing Then
                        periodFilter = periodFilter & " OR financial_period=?"
                    Else
                        periodFilter = periodFilter & " financial_period=?"
                    End If
                    periods.Add(Convert.ToString(nesbathagrid.Rows(0).Cells(i).Value))
                End If
            Next
            ' With nothing ticked, the period condition is dropped and every stored period for the
            ' company is returned.
            If periodFilter = Nothing Then
                strSql = "SELECT financial_period,naghdinegi_nesbat_kefayat_naghd FROM nesbat_mali WHERE company_id=" + Company_ID.ToString + " order by financial_period"
            Else
                ' The parentheses keep the OR chain inside the company condition, so that every
                ' listed period is still restricted to Company_ID.
                strSql = "SELECT financial_period,naghdinegi_nesbat_kefayat_naghd FROM nesbat_mali WHERE company_id=" + Company_ID.ToString + " AND (" & periodFilter & " ) order by financial_period"
            End If

            ' con is opened only for the fill and closed right after it, leaving the shared
            ' connection closed for other routines.
            con.Open()
            da = New OleDbDataAdapter(strSql, con)
            For Each period As String In periods
                ' OleDb ignores the "?" name here; the values bind to the placeholders in the
                ' order they are added.
                da.SelectCommand.Parameters.AddWithValue("?", period)
            Next
            ds.Clear()
            da.Fill(ds, "nesbatkefayatnaghd")
            con.Close()
            Dim transposedTable As DataTable
            transposedTable = New DataTable
            ' The grid gets a transposed copy of the result, while the chart below binds to the
            ' untransposed ds.Tables(0). The New DataTable on the line above is replaced at once
            ' by TransposeTBL's return value.
            transposedTable = TransposeTBL(ds.Tables(0))
            nesbatkefayatnaghd_grid.DataSource = transposedTable
            ' Column 0 gets a wider minimum (220) than the rest (150). Headers are copied from the
            ' grid's first row, so a grid with no rows makes Rows(0) throw, and the catch reports
            ' it.
            For i As Integer = 0 To nesbatkefayatnaghd_grid.Columns.Count - 1
                nesbatkefayatnaghd_grid.Columns(i).MinWidth = 150
                If i = 0 Then
                    nesbatkefayatnaghd_grid.Columns(i).MinWidth = 220
                End If
                nesbatkefayatnaghd_grid.Columns(i).HeaderText = nesbatkefayatnaghd_grid.Rows(0).Cells(i).Value.ToString
            Next
            ' Dropping the old binding first keeps items from a previous company or period
            ' selection out of the new series.
            nesbatkefayatnaghd_chart.DataSource = Nothing
            nesbatkefayatnaghd_chart.Series.ClearDataBoundState()

            ' The chart sees periods in descending order, the reverse of the ascending order the
            ' SQL returns for the grid.
            Dim dv = New DataView(ds.Tables(0))
            dv.Sort = "financial_period DESC"

            ' The title uses the combo's Text; the query itself is keyed on Company_ID, not on the
            ' combo.
            nesbatkefayatnaghd_chart.ChartTitle.TextBlock.Text = "نسبت کفایت نقد " + nesbatkefayatnaghd_comp.Text

            nesbatkefayatnaghd_chart.DataManager.DataSource = dv

            ' The data manager and the X axis both take labels from financial_period, so each item
            ' is captioned with its period.
            nesbatkefayatnaghd_chart.DataManager.LabelsColumn = "financial_period"
            nesbatkefayatnaghd_chart.Series(0).Name = "naghdinegi_nesbat_kefayat_naghd"
            nesbatkefayatnaghd_chart.PlotArea.XAxis.DataLabelsColumn = "financial_period"

            ' A 300 degree rotation tilts the period labels. The 20 percent bottom and left
            ' margins set below leave the plot room for those labels and the Y values.
            nesbatkefayatnaghd_chart.PlotArea.XAxis.Appearance.LabelAppearance.RotationAngle = 300

            nesbatkefayatnaghd_chart.PlotArea.YAxis.Visible = Telerik.Charting.Styles.ChartAxisVisibility.True
            ' Only the primary Y axis is shown; the secondary one is hidden.
            nesbatkefayatnaghd_chart.PlotArea.YAxis2.Visible = Telerik.Charting.Styles.ChartAxisVisibility.False

            nesbatkefayatnaghd_chart.PlotArea.Appearance.Dimensions.Margins.Bottom = Telerik.Charting.Styles.Unit.Percentage(20)
            nesbatkefayatnaghd_chart.PlotArea.Appearance.Dimensions.Margins.Left = Telerik.Charting.Styles.Unit.Percentage(20)
            nesbatkefayatnaghd_chart.DataBind()
            ' Label settings come after DataBind so they apply to the series as bound.
            nesbatkefayatnaghd_chart.Series(0).Appearance.ShowLabels = True
            nesbatkefayatnaghd_chart.Series(0).Appearance.LabelAppearance.Visible = True
            ' Bar width depends on how many items the bind produced. For example, 4 periods give
            ' Items.Count 4, which is under 6, so bars are set to 15 percent; 6 or more set
            ' BarWidthPercent to 0.
            If nesbatkefayatnaghd_chart.Series(0).Items.Count < 6 Then

                nesbatkefayatnaghd_chart.Series(0).Appearance.BarWidthPercent = New Decimal(15L)
            Else

                nesbatkefayatnaghd_chart.Series(0).Appearance.BarWidthPercent = New Decimal(0L)
            End If
            ' chart_line_setting runs after the bar width is chosen, and Update then redraws with
            ' all settings applied.
            chart_line_setting(nesbatkefayatnaghd_chart)
            nesbatkefayatnaghd_chart.Update()


        Catch ex As Exception
            ' An exception between Open and Close would otherwise leave the shared con open.
            ' Closing an already closed OleDbConnection does nothing, so this is harmless for
            ' earlier failures. ex is not used; the log line names only the routine.
            con.Close()
            RadMessageBox.Show(Me, "خطایی رخ داده لطفا دوباره امتحان کنید", "خطا", MessageBoxButtons.OK, RadMessageIcon.Error)
            Logwrite("err: Please See fetch_nesbat_kefayatnaghd Sub")
            Return


        End Try

    End Sub

    ''' <summary>
    ''' The color, pie, line and bar buttons each hand this region's chart to a shared form helper;
    ''' every region below repeats this pattern.
    ''' </summary>
    Private Sub nesbatkefayatnaghd_btn_color_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nesbatkefayatnaghd_btn_color.Click
        chart_color(nesbatkefayatnaghd_chart)
    End Sub

    Private Sub nesbatkefayatnaghd_btn_pie_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nesbatkefayatnaghd_btn_pie.Click
        chart_type_pie(nesbatkefayatnaghd_chart)
    End Sub

    Private Sub nesbatkefayatnaghd_btn_line_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nesbatkefayatnaghd_btn_line.Click
        chart_type_line(nesbatkefayatnaghd_chart)
    End Sub

    Private Sub nesbatkefayatnaghd_btn_bar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nesbatkefayatnaghd_btn_bar.Click
        chart_type_bar(nesbatkefayatnaghd_chart)
    End Sub

    Private Sub nesbatkefayatnaghd_comp_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As Telerik.WinControls.UI.Data.PositionChangedEventArgs) Handles nesbatkefayatnaghd_comp.SelectedIndexChanged
        ' The combo can change while another tab is selected, so the fetch runs only when the
        ' selected page's Text exactly equals this page's title.
        If pages.SelectedPage.Text = "نسبت کفایت نقد" Then

            fetch_nesbat_kefayatnaghd()
        End If
    End Sub

    ''' <summary>
    ''' export_chart receives this region's chart as its only input.
    ''' </summary>
    Private Sub nesbatkefayatnaghd_btn_chart_exp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nesbatkefayatnaghd_btn_chart_exp.Click
        export_chart(nesbatkefayatnaghd_chart)
    End Sub

    ''' <summary>
    ''' Restyles the grid on the UI thread, then exports it on a new thread through
    ''' RunExportToExcelML.
    ''' </summary>
    Private Sub nesbatkefayatnaghd_btn_excel_exp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nesbatkefayatnaghd_btn_excel_exp.Click
        Try
            Dim saveDialog As New SaveFileDialog
            saveDialog.Filter = "Excel (*.xls)|*.xls"
            If saveDialog.ShowDialog(Me) = System.Windows.Forms.DialogResult.OK Then
                ' The progress bar is reset and shown before the worker starts, so the worker
                ' begins from 0.
                export_progress.Text = "Exporting to Excel..."
                export_progress.Value1 = 0
                export_progress.Visible = True

                ' The font and right alignment are applied to the live grid before export and are
                ' not restored afterwards.
                nesbatkefayatnaghd_grid.Font = New Font("B Nazanin", 12, System.Drawing.FontStyle.Regular)
                For c As Integer = 0 To nesbatkefayatnaghd_grid.Columns.Count - 1

                    nesbatkefayatnaghd_grid.MasterTemplate.Columns(c).TextAlignment = ContentAlignment.MiddleRight
                Next
                ' ExportParamObj is one form-level object used by all three Excel handlers. Its
                ' fields are filled just before Start and passed as the thread argument.
                Dim exportThread As New System.Threading.Thread(AddressOf RunExportToExcelML)
                ExportParamObj.path = saveDialog.FileName
                ExportParamObj.title = "نسبت کفایت نقد " + nesbatkefayatnaghd_comp.Text
                ExportParamObj.grid = nesbatkefayatnaghd_grid
                ExportParamObj.progress = export_progress
                exportThread.Start(ExportParamObj)
            End If
        Catch ex As Exception
            ' Unlike the fetch routine, a failure here is only logged; the user sees no message.
            Logwrite("err: Please See nesbatkefayatnaghd_btn_excel_exp_Click Sub")

            Return
        End Try

    End Sub

    Private Sub nesbatkefayatnaghd_lb_formula_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nesbatkefayatnaghd_lb_formula.Click
        ' The key passed is the same string the fetch routine uses as its DataSet table name.
        Get_formula("nesbatkefayatnaghd")
    End Sub
    Private Sub nesbatkefayatnaghd_btn_align_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nesbatkefayatnaghd_btn_align.Click
        RTL_LTR_Axis(nesbatkefayatnaghd_chart)
    End Sub
#End Region

#Region "gardeshnaghdi"
    ''' <summary>
    ''' Runs the same steps as fetch_nesbat_kefayatnaghd against naghdinegi_nesbat_gardesh_naghdi.
    ''' The tick state in nesbathagrid is shared, so every region filters on the same periods.
    ''' </summary>
    Private Sub fetch_nesbat_gardeshnaghdi()
        Dim ds As New DataSet
        Dim da = New OleDbDataAdapter
        Try
            Dim periodFilter As String = Nothing
            Dim periods As New List(Of String)
            For i As Integer = 0 To nesbathagrid.Columns.Count - 1
                If nesbathagrid.Rows(0).Cells(i).Tag = True Then
                    ' Same Nothing-equals-empty test, so only placeholders after the first get "
                    ' OR".
                    If periodFilter <> Nothing Then
                        periodFilter = periodFilter & " OR financial_period=?"
                    Else
                        periodFilter = periodFilter & " financial_period=?"
                    End If
                    periods.Add(Convert.ToString(nesbathagrid.Rows(0).Cells(i).Value))
                End If
            Next
            ' Nothing ticked means all periods for Company_ID.
            If periodFilter = Nothing Then
                strSql = "SELECT financial_period,naghdinegi_nesbat_gardesh_naghdi FROM nesbat_mali WHERE company_id=" + Company_ID.ToString + " order by financial_period"
            Else
                strSql = "SELECT financial_period,naghdinegi_nesbat_gardesh_naghdi FROM nesbat_mali WHERE company_id=" + Company_ID.ToString + " AND (" & periodFilter & " ) order by financial_period"
            End If

            con.Open()
            da = New OleDbDataAdapter(strSql, con)
            For Each period As String In periods
                ' The values must be added in the same order the placeholders were built above.
                da.SelectCommand.Parameters.AddWithValue("?", period)
            Next
            ds.Clear()
            da.Fill(ds, "gardeshnaghdi")
            con.Close()
            Dim transposedTable As DataTable
            transposedTable = New DataTable
            ' The grid gets the transposed table; the chart below binds to the raw rows.
            transposedTable = TransposeTBL(ds.Tables(0))
            gardeshnaghdi_grid.DataSource = transposedTable
            For i As Integer = 0 To gardeshnaghdi_grid.Columns.Count - 1
                gardeshnaghdi_grid.Columns(i).MinWidth = 150
                If i = 0 Then
                    gardeshnaghdi_grid.Columns(i).MinWidth = 220
                End If
                ' The header comes from the first grid row; an empty grid throws here and ends in
                ' the catch.
                gardeshnaghdi_grid.Columns(i).HeaderText = gardeshnaghdi_grid.Rows(0).Cells(i).Value.ToString
            Next
            ' The previous binding is cleared so the new series does not carry old items.
            gardeshnaghdi_chart.DataSource = Nothing
            gardeshnaghdi_chart.Series.ClearDataBoundState()

            Dim dv = New DataView(ds.Tables(0))
            ' Descending sort for the chart, ascending for the grid.
            dv.Sort = "financial_period DESC"

            gardeshnaghdi_chart.ChartTitle.TextBlock.Text = "نسبت گردش نقدی " + gardeshnaghdi_comp.Text

            gardeshnaghdi_chart.DataManager.DataSource = dv

            gardeshnaghdi_chart.DataManager.LabelsColumn = "financial_period"
            gardeshnaghdi_chart.Series(0).Name = "naghdinegi_nesbat_gardesh_naghdi"
            gardeshnaghdi_chart.PlotArea.XAxis.DataLabelsColumn = "financial_period"

            gardeshnaghdi_chart.PlotArea.XAxis.Appearance.LabelAppearance.RotationAngle = 300

            gardeshnaghdi_chart.PlotArea.YAxis.Visible = Telerik.Charting.Styles.ChartAxisVisibility.True
            gardeshnaghdi_chart.PlotArea.YAxis2.Visible = Telerik.Charting.Styles.ChartAxisVisibility.False

            gardeshnaghdi_chart.PlotArea.Appearance.Dimensions.Margins.Bottom = Telerik.Charting.Styles.Unit.Percentage(20)
            gardeshnaghdi_chart.PlotArea.Appearance.Dimensions.Margins.Left = Telerik.Charting.Styles.Unit.Percentage(20)
            gardeshnaghdi_chart.DataBind()
            gardeshnaghdi_chart.Series(0).Appearance.ShowLabels = True
            gardeshnaghdi_chart.Series(0).Appearance.LabelAppearance.Visible = True
            ' Under 6 items the bars are set to 15 percent width; otherwise BarWidthPercent is 0.
            If gardeshnaghdi_chart.Series(0).Items.Count < 6 Then

                gardeshnaghdi_chart.Series(0).Appearance.BarWidthPercent = New Decimal(15L)
            Else

                gardeshnaghdi_chart.Series(0).Appearance.BarWidthPercent = New Decimal(0L)
            End If
            chart_line_setting(gardeshnaghdi_chart)
            gardeshnaghdi_chart.Update()


        Catch ex As Exception
            ' Closes the shared con if the failure came between Open and Close.
            con.Close()
            RadMessageBox.Show(Me, "خطایی رخ داده لطفا دوباره امتحان کنید", "خطا", MessageBoxButtons.OK, RadMessageIcon.Error)

            Logwrite("err: Please See fetch_nesbat_gardeshnaghdi Sub")
            Return


        End Try

    End Sub

    Private Sub gardeshnaghdi_btn_color_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles gardeshnaghdi_btn_color.Click
        chart_color(gardeshnaghdi_chart)
    End Sub

    Private Sub gardeshnaghdi_btn_pie_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles gardeshnaghdi_btn_pie.Click
        chart_type_pie(gardeshnaghdi_chart)
    End Sub

    Private Sub gardeshnaghdi_btn_line_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles gardeshnaghdi_btn_line.Click
        chart_type_line(gardeshnaghdi_chart)
    End Sub

    Private Sub gardeshnaghdi_btn_bar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles gardeshnaghdi_btn_bar.Click
        chart_type_bar(gardeshnaghdi_chart)
    End Sub

    Private Sub gardeshnaghdi_comp_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As Telerik.WinControls.UI.Data.PositionChangedEventArgs) Handles gardeshnaghdi_comp.SelectedIndexChanged
        ' The fetch runs only while this page's tab is selected, matched by its exact title text.
        If pages.SelectedPage.Text = "نسبت گردش نقدی" Then

            fetch_nesbat_gardeshnaghdi()
        End If
    End Sub

    Private Sub gardeshnaghdi_btn_chart_exp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles gardeshnaghdi_btn_chart_exp.Click
        export_chart(gardeshnaghdi_chart)
    End Sub

    Private Sub gardeshnaghdi_btn_excel_exp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles gardeshnaghdi_btn_excel_exp.Click
        Try
            Dim saveDialog As New SaveFileDialog
            saveDialog.Filter = "Excel (*.xls)|*.xls"
            If saveDialog.ShowDialog(Me) = System.Windows.Forms.DialogResult.OK Then
                export_progress.Text = "Exporting to Excel..."
                export_progress.Value1 = 0
                export_progress.Visible = True

                gardeshnaghdi_grid.Font = New Font("B Nazanin", 12, System.Drawing.FontStyle.Regular)
                For c As Integer = 0 To gardeshnaghdi_grid.Columns.Count - 1

                    gardeshnaghdi_grid.MasterTemplate.Columns(c).TextAlignment = ContentAlignment.MiddleRight
                Next
                ' The shared ExportParamObj is refilled with this grid, title and path before the
                ' worker starts.
                Dim exportThread As New System.Threading.Thread(AddressOf RunExportToExcelML)
                ExportParamObj.path = saveDialog.FileName
                ExportParamObj.title = "نسبت گردش نقدی " + gardeshnaghdi_comp.Text
                ExportParamObj.grid = gardeshnaghdi_grid
                ExportParamObj.progress = export_progress
                exportThread.Start(ExportParamObj)
            End If
        Catch ex As Exception
            ' Errors are logged without notifying the user.
            Logwrite("err: Please See gardeshnaghdi_btn_excel_exp_Click Sub")

            Return
        End Try

    End Sub

    Private Sub gardeshnaghdi_lb_formula_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles gardeshnaghdi_lb_formula.Click
        ' Passes the key "gardeshnaghdi", which is also this region's DataSet table name.
        Get_formula("gardeshnaghdi")
    End Sub
    Private Sub gardeshnaghdi_btn_align_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles gardeshnaghdi_btn_align.Click
        RTL_LTR_Axis(gardeshnaghdi_chart)
    End Sub
#End Region

#Region "doregardeshkala"
    ''' <summary>
    ''' Runs the same path for faaliat_dovre_gardesh_kala, filtered on the same nesbathagrid ticks
    ''' as the other two regions.
    ''' </summary>
    Private Sub fetch_nesbat_doregardeshkala()
        Dim ds As New DataSet
        Dim da = New OleDbDataAdapter
        Try
            Dim periodFilter As String = Nothing
            Dim periods As New List(Of String)
            For i As Integer = 0 To nesbathagrid.Columns.Count - 1
                If nesbathagrid.Rows(0).Cells(i).Tag = True Then
                    ' Only placeholders after the first get " OR"; a Nothing string equals "" in
                    ' this comparison.
                    If periodFilter <> Nothing Then
                        periodFilter = periodFilter & " OR financial_period=?"
                    Else
                        periodFilter = periodFilter & " financial_period=?"
                    End If
                    periods.Add(Convert.ToString(nesbathagrid.Rows(0).Cells(i).Value))
                End If
            Next
            ' When no period is ticked, every period for Company_ID is queried.
            If periodFilter = Nothing Then
                strSql = "SELECT financial_period,faaliat_dovre_gardesh_kala FROM nesbat_mali WHERE company_id=" + Company_ID.ToString + " order by financial_period"
            Else
                strSql = "SELECT financial_period,faaliat_dovre_gardesh_kala FROM nesbat_mali WHERE company_id=" + Company_ID.ToString + " AND (" & periodFilter & " ) order by financial_period"
            End If

            con.Open()
            da = New OleDbDataAdapter(strSql, con)
            For Each period As String In periods
                ' OleDb binds by position, so the order of periods must match the placeholders.
                da.SelectCommand.Parameters.AddWithValue("?", period)
            Next
            ds.Clear()
            da.Fill(ds, "doregardeshkala")
            con.Close()
            Dim transposedTable As DataTable
            transposedTable = New DataTable
            ' The transposed copy goes to the grid only.
            transposedTable = TransposeTBL(ds.Tables(0))
            doregardeshkala_grid.DataSource = transposedTable
            For i As Integer = 0 To doregardeshkala_grid.Columns.Count - 1
                doregardeshkala_grid.Columns(i).MinWidth = 150
                If i = 0 Then
                    ' The first column's minimum is widened to 220 after the 150 default is
                    ' applied.
                    doregardeshkala_grid.Columns(i).MinWidth = 220
                End If
                doregardeshkala_grid.Columns(i).HeaderText = doregardeshkala_grid.Rows(0).Cells(i).Value.ToString
            Next
            ' The old binding is reset before the chart is rebound.
            doregardeshkala_chart.DataSource = Nothing
            doregardeshkala_chart.Series.ClearDataBoundState()

            Dim dv = New DataView(ds.Tables(0))
            ' The chart shows the periods newest first by sort order, unlike the grid.
            dv.Sort = "financial_period DESC"

            doregardeshkala_chart.ChartTitle.TextBlock.Text = "دوره گردش کالا " + doregardeshkala_comp.Text

            doregardeshkala_chart.DataManager.DataSource = dv

            doregardeshkala_chart.DataManager.LabelsColumn = "financial_period"
            doregardeshkala_chart.Series(0).Name = "faaliat_dovre_gardesh_kala"
            doregardeshkala_chart.PlotArea.XAxis.DataLabelsColumn = "financial_period"

            doregardeshkala_chart.PlotArea.XAxis.Appearance.LabelAppearance.RotationAngle = 300

            doregardeshkala_chart.PlotArea.YAxis.Visible = Telerik.Charting.Styles.ChartAxisVisibility.True
            doregardeshkala_chart.PlotArea.YAxis2.Visible = Telerik.Charting.Styles.ChartAxisVisibility.False

            doregardeshkala_chart.PlotArea.Appearance.Dimensions.Margins.Bottom = Telerik.Charting.Styles.Unit.Percentage(20)
            doregardeshkala_chart.PlotArea.Appearance.Dimensions.Margins.Left = Telerik.Charting.Styles.Unit.Percentage(20)
            doregardeshkala_chart.DataBind()
            doregardeshkala_chart.Series(0).Appearance.ShowLabels = True
            doregardeshkala_chart.Series(0).Appearance.LabelAppearance.Visible = True
            ' Same rule as the other regions: fewer than 6 bound items set 15 percent, and more
            ' set 0.
            If doregardeshkala_chart.Series(0).Items.Count < 6 Then

                doregardeshkala_chart.Series(0).Appearance.BarWidthPercent = New Decimal(15L)
            Else

                doregardeshkala_chart.Series(0).Appearance.BarWidthPercent = New Decimal(0L)
            End If
            chart_line_setting(doregardeshkala_chart)
            doregardeshkala_chart.Update()


        Catch ex As Exception
            ' The catch closes con, shows the error box and logs the routine name.
            con.Close()
            RadMessageBox.Show(Me, "خطایی رخ داده لطفا دوباره امتحان کنید", "خطا", MessageBoxButtons.OK, RadMessageIcon.Error)
            Logwrite("err: Please See fetch_nesbat_doregardeshkala Sub")
            Return


        End Try

    End Sub

    Private Sub doregardeshkala_btn_color_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles doregardeshkala_btn_color.Click
        chart_color(doregardeshkala_chart)
    End Sub

    Private Sub doregardeshkala_btn_pie_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles doregardeshkala_btn_pie.Click
        chart_type_pie(doregardeshkala_chart)
    End Sub

    Private Sub doregardeshkala_btn_line_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles doregardeshkala_btn_line.Click
        chart_type_line(doregardeshkala_chart)
    End Sub

    Private Sub doregardeshkala_btn_bar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles doregardeshkala_btn_bar.Click
        chart_type_bar(doregardeshkala_chart)
    End Sub
    Private Sub doregardeshkala_comp_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As Telerik.WinControls.UI.Data.PositionChangedEventArgs) Handles doregardeshkala_comp.SelectedIndexChanged
        ' The refetch is skipped unless the selected page is titled exactly as this one.
        If pages.SelectedPage.Text = "دوره گردش کالا" Then

            fetch_nesbat_doregardeshkala()
        End If
    End Sub

    Private Sub doregardeshkala_btn_chart_exp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles doregardeshkala_btn_chart_exp.Click
        export_chart(doregardeshkala_chart)
    End Sub

    Private Sub doregardeshkala_btn_excel_exp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles doregardeshkala_btn_excel_exp.Click
        Try
            Dim saveDialog As New SaveFileDialog
            saveDialog.Filter = "Excel (*.xls)|*.xls"
            If saveDialog.ShowDialog(Me) = System.Windows.Forms.DialogResult.OK Then
                export_progress.Text = "Exporting to Excel..."
                export_progress.Value1 = 0
                export_progress.Visible = True

                ' The grid is restyled in place before export and keeps that style afterwards.
                doregardeshkala_grid.Font = New Font("B Nazanin", 12, System.Drawing.FontStyle.Regular)
                For c As Integer = 0 To doregardeshkala_grid.Columns.Count - 1

                    doregardeshkala_grid.MasterTemplate.Columns(c).TextAlignment = ContentAlignment.MiddleRight
                Next
                ' The worker reads ExportParamObj, which is filled on the next lines before Start.
                Dim exportThread As New System.Threading.Thread(AddressOf RunExportToExcelML)
                ExportParamObj.path = saveDialog.FileName
                ExportParamObj.title = "دوره گردش کالا " + doregardeshkala_comp.Text
                ExportParamObj.grid = doregardeshkala_grid
                ExportParamObj.progress = export_progress
                exportThread.Start(ExportParamObj)
            End If
        Catch ex As Exception
            ' Only logged; no message box is shown.
            Logwrite("err: Please See doregardeshkala_btn_excel_exp_Click Sub")

            Return
        End Try

    End Sub
    Private Sub doregardeshkala_lb_formula_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles doregardeshkala_lb_formula.Click
        ' "doregardeshkala" is the same key used for the DataSet table in the fetch.
        Get_formula("doregardeshkala")
    End Sub

    Private Sub doregardeshkala_btn_align_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles doregardeshkala_btn_align.Click
        ' RTL_LTR_Axis receives this region's chart.
        RTL_LTR_Axis(doregardeshkala_chart)
    End Sub
#End Region

End Class
