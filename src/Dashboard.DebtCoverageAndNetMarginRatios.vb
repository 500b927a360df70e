' Handles the buttons and company selectors for several financial-ratio pages on the dashboard
' form, where each page has its own chart, grid and company combo. Each fetch method builds a
' query on nesbat_mali for the current Company_ID, limited to the periods whose header cells in
' nesbathagrid carry a True Tag. The same filled DataSet feeds two views: a transposed copy goes
' to the grid, and a view sorted by descending period goes to the chart. Excel export fills the
' form-level ExportParamObj and hands it to RunExportToExcelML on a new thread. The shared
' connection con is opened for each fetch and closed after Fill or in the Catch.
Imports System.Data.OleDb
Imports System.Threading
Imports Telerik.WinControls
Imports Telerik.WinControls.UI

Partial Public Class Dashboard
    Inherits Telerik.WinControls.UI.RadForm

#Region "nesbat_kolbedehi_ha_bedehi"
    ''' <summary>
    ''' Nothing runs unless the save dialog returns OK. The file itself is written by
    ''' RunExportToExcelML on a separate thread, so this handler returns as soon as that thread
    ''' starts.
    ''' </summary>
    Private Sub nesbatkolbedehi_btn_excel_exp_Click(sender As Object, e As EventArgs) Handles nesbatkolbedehi_btn_excel_exp.Click
        Try
            Dim saveDialog As SaveFileDialog = New SaveFileDialog()
            saveDialog.Filter = "Excel (*.xls)|*.xls"
            Dim dialogAnswer As DialogResult = saveDialog.ShowDialog(Me)
            If (dialogAnswer = Windows.Forms.DialogResult.OK) Then
                ' The progress control is reset and shown here on the UI thread. The same control
                ' instance is then passed to the export thread through ExportParamObj.progress.
                export_progress.Text = "Exporting to Excel..."
                export_progress.Value1 = 0
                export_progress.Visible = True
                ' Font and right alignment are applied to this grid instance before the thread
                ' starts. The thread receives the same grid object, so these settings are already
                ' in place when it reads the grid.
                nesbatkolbedehi_grid.Font = New Font("B Nazanin", 12, FontStyle.Regular)

                ' Columns.Count is read from the grid while the loop indexes
                ' MasterTemplate.Columns. In RadGridView these are the same column collection, so
                ' every column is reached.
                For ij As Integer = 0 To nesbatkolbedehi_grid.Columns.Count - 1
                    nesbatkolbedehi_grid.MasterTemplate.Columns(ij).TextAlignment = ContentAlignment.MiddleRight
                Next
                ' RunExportToExcelML must accept a single Object argument to serve as a
                ' parameterized thread start. It receives ExportParamObj through Start.
                Dim exportThread As New Thread(AddressOf RunExportToExcelML)
                ' All fields of the shared ExportParamObj are assigned before Start, so the thread
                ' sees a complete set. The title joins a fixed caption with the company text
                ' currently selected in the combo.
                ExportParamObj.path = saveDialog.FileName
                ExportParamObj.title = "نسبت کل بدهی " + nesbatkolbedehi_comp.Text
                ExportParamObj.grid = nesbatkolbedehi_grid
                ExportParamObj.progress = export_progress
                exportThread.Start(ExportParamObj)

            End If

        Catch
            ' This Catch only covers the dialog and the thread setup. An exception thrown inside
            ' RunExportToExcelML happens on the other thread and never reaches this handler.
            Logwrite("err: Please See nesbatkolbedehi_btn_excel_exp_Click Sub")
        End Try

    End Sub

    Private Sub nesbatkolbedehi_lb_formula_Click(sender As Object, e As EventArgs) Handles nesbatkolbedehi_lb_formula.Click
        ' The page key string passed to Get_formula must match the key that Get_formula expects
        ' for this ratio.
        Get_formula("nesbatkolbedehi")
    End Sub
    Private Sub nesbatkolbedehi_btn_align_Click(sender As Object, e As EventArgs) Handles nesbatkolbedehi_btn_align.Click
        RTL_LTR_Axis(Me.nesbatkolbedehi_chart)
    End Sub
#End Region
#Region "nesbat_posheshe_bedehi"


    Private Sub nesbatposheshbedehi_btn_color_Click(sender As Object, e As EventArgs) Handles nesbatposheshbedehi_btn_color.Click

        chart_color(nesbatposheshbedehi_chart)

    End Sub

    Private Sub nesbatposheshbedehi_btn_pie_Click(sender As Object, e As EventArgs) Handles nesbatposheshbedehi_btn_pie.Click
        chart_type_pie(nesbatposheshbedehi_chart)
    End Sub

    Private Sub nesbatposheshbedehi_btn_line_Click(sender As Object, e As EventArgs) Handles nesbatposheshbedehi_btn_line.Click
        chart_type_line(nesbatposheshbedehi_chart)
    End Sub

    Private Sub nesbatposheshbedehi_btn_bar_Click(sender As Object, e As EventArgs) Handles nesbatposheshbedehi_btn_bar.Click
        chart_type_bar(nesbatposheshbedehi_chart)
    End Sub

    ''' <summary>
    ''' The reload only happens when the selected page's caption exactly equals this fixed text.
    ''' Changing the company while another page is active leaves this chart and grid unchanged.
    ''' </summary>
    Private Sub nesbatposheshbedehi_comp_SelectedIndexChanged(sender As Object, e As Telerik.WinControls.UI.Data.PositionChangedEventArgs) Handles nesbatposheshbedehi_comp.SelectedIndexChanged
        If pages.SelectedPage.Text = "نسبت پوشش بدهی" Then
            fetch_nesbat_nesbatposheshbedehi()

        End If
    End Sub

    Private Sub nesbatposheshbedehi_btn_chart_exp_Click(sender As Object, e As EventArgs) Handles nesbatposheshbedehi_btn_chart_exp.Click
        export_chart(nesbatposheshbedehi_chart)
    End Sub

    ''' <summary>
    ''' Same export sequence as the other Excel buttons, but it targets nesbatposheshbedehi_grid and
    ''' uses this page's caption as the title.
    ''' </summary>
    Private Sub nesbatposheshbedehi_btn_excel_exp_Click(sender As Object, e As EventArgs) Handles nesbatposheshbedehi_btn_excel_exp.Click
        Try
            Dim saveDialog As SaveFileDialog = New SaveFileDialog()
            saveDialog.Filter = "Excel (*.xls)|*.xls"
            Dim dialogAnswer As DialogResult = saveDialog.ShowDialog(Me)
            If (dialogAnswer = Windows.Forms.DialogResult.OK) Then
                export_progress.Text = "Exporting to Excel..."
                export_progress.Value1 = 0
                export_progress.Visible = True
                nesbatposheshbedehi_grid.Font = New Font("B Nazanin", 12, FontStyle.Regular)

                For ij As Integer = 0 To nesbatposheshbedehi_grid.Columns.Count - 1
                    nesbatposheshbedehi_grid.MasterTemplate.Columns(ij).TextAlignment = ContentAlignment.MiddleRight
                Next
                Dim exportThread As New Thread(AddressOf RunExportToExcelML)
                ExportParamObj.path = saveDialog.FileName
                ExportParamObj.title = "نسبت پوشش بدهی " + nesbatposheshbedehi_comp.Text
                ExportParamObj.grid = nesbatposheshbedehi_grid
                ExportParamObj.progress = export_progress
                exportThread.Start(ExportParamObj)

            End If

        Catch
            Logwrite("err: Please See nesbatposheshbedehi_btn_excel_exp_Click Sub")
        End Try
    End Sub

    Private Sub nesbatposheshbedehi_lb_formula_Click(sender As Object, e As EventArgs) Handles nesbatposheshbedehi_lb_formula.Click
        Get_formula("nesbatposheshbedehi")
    End Sub

    Private Sub nesbatposheshbedehi_btn_align_Click(sender As Object, e As EventArgs) Handles nesbatposheshbedehi_btn_align.Click
        RTL_LTR_Axis(Me.nesbatposheshbedehi_chart)
    End Sub

    ''' <summary>
    ''' Loads ahromi_posheshe_bedehi per period for Company_ID. It shows a transposed table in the
    ''' grid and a descending-period series in the chart. Any failure along the way ends in the
    ''' Catch, which shows an error box and logs the method name.
    ''' </summary>
    Private Sub fetch_nesbat_nesbatposheshbedehi()

        Dim ds As New DataSet
        Dim da As New OleDbDataAdapter
        Try

            ' VB compares a String with Nothing as if it were an empty string, so periodFilter =
            ' Nothing is true while no period has been added. For example, if the header cells in
            ' columns 1 and 3 are tagged, the loop yields " financial_period=? OR
            ' financial_period=?" and periods holds those two cell values.
            Dim periodFilter As String = Nothing
            Dim periods As New List(Of String)

            ' Only row 0 of nesbathagrid is read, and each of its cells acts as a period selector.
            ' If that grid has no rows, Rows(0) throws and the Catch shows the error box.
            For jj As Integer = 0 To nesbathagrid.Columns.Count - 1
                If nesbathagrid.Rows(0).Cells(jj).Tag = True Then
                    If periodFilter <> Nothing Then
                        periodFilter = periodFilter & " OR financial_period=?"
                    Else
                        periodFilter = periodFilter & " financial_period=?"
                    End If
                    periods.Add(Convert.ToString(nesbathagrid.Rows(0).Cells(jj).Value))
                End If
            Next
            ' When no period is tagged, the query omits the period clause and returns every period
            ' of the company in ascending order.
            If periodFilter = Nothing Then
                strSql = "SELECT financial_period,ahromi_posheshe_bedehi FROM nesbat_mali WHERE company_id=" + Company_ID.ToString() + " order by financial_period"
            Else
                strSql = "SELECT financial_period,ahromi_posheshe_bedehi FROM nesbat_mali WHERE company_id=" + Company_ID.ToString() + " AND (" + periodFilter + " ) order by financial_period"
            End If
            ' con is form-level and shared with the other fetch methods. It is closed right after
            ' Fill on success, or in the Catch on failure.
            con.Open()
            da = New OleDbDataAdapter(strSql, con)
            For Each period As String In periods
                ' OLE DB binds "?" placeholders by position, not by name. Parameters must
                ' therefore be added in the order the placeholders were written. The periods list
                ' is filled in the same loop as periodFilter, which keeps the two in step.
                da.SelectCommand.Parameters.AddWithValue("?", period)
            Next
            ds.Clear()
            ' The DataSet is new on each call, so the table named here is the only one. That is
            ' why Tables(0) below refers to it.
            da.Fill(ds, "nesbatposheshbedehi")
            con.Close()
            ' The grid shows the transposed result, while the chart further down binds to the
            ' original, untransposed ds.Tables(0).
            Dim transposedTable As DataTable = TransposeTBL(ds.Tables(0))


            nesbatposheshbedehi_grid.DataSource = transposedTable

            ' The first column gets a minimum width of 220 and the rest get 150, so three columns
            ' give 220, 150, 150. Each header takes its text from the first row of the transposed
            ' table.
            For g As Integer = 0 To nesbatposheshbedehi_grid.Columns.Count - 1
                nesbatposheshbedehi_grid.Columns(g).MinWidth = 150
                If g = 0 Then
                    nesbatposheshbedehi_grid.Columns(g).MinWidth = 220
                End If
                nesbatposheshbedehi_grid.Columns(g).HeaderText = nesbatposheshbedehi_grid.Rows(0).Cells(g).Value.ToString()
            Next

            'kar baraye chart
            nesbatposheshbedehi_chart.DataSource = Nothing
            ' Clearing the data-bound state before assigning a new source means a rebind for
            ' another company starts from an empty series.
            nesbatposheshbedehi_chart.Series.ClearDataBoundState()
            Dim dv As New DataView(ds.Tables(0))

            ' The SQL orders periods ascending, and the grid keeps that order. Only the chart view
            ' is re-sorted to descending.
            dv.Sort = "financial_period DESC"

            nesbatposheshbedehi_chart.ChartTitle.TextBlock.Text = "نسبت پوشش بدهی " + nesbatposheshbedehi_comp.Text

            Me.nesbatposheshbedehi_chart.DataManager.DataSource = dv
            Me.nesbatposheshbedehi_chart.DataManager.LabelsColumn = "financial_period"
            Me.nesbatposheshbedehi_chart.Series(0).Name = "ahromi_posheshe_bedehi"
            nesbatposheshbedehi_chart.PlotArea.XAxis.DataLabelsColumn = "financial_period"
            ' A rotation of 300 degrees tilts each period label by 60 degrees the other way from
            ' 0.
            nesbatposheshbedehi_chart.PlotArea.XAxis.Appearance.LabelAppearance.RotationAngle = 300
            ' The primary Y axis is hidden and the secondary one is shown. The bottom and left
            ' margins are both set to 20 percent of the plot area.
            nesbatposheshbedehi_chart.PlotArea.YAxis.Visible = Telerik.Charting.Styles.ChartAxisVisibility.[False]

            nesbatposheshbedehi_chart.PlotArea.YAxis2.Visible = Telerik.Charting.Styles.ChartAxisVisibility.[True]
            nesbatposheshbedehi_chart.PlotArea.Appearance.Dimensions.Margins.Bottom = Telerik.Charting.Styles.Unit.Percentage(20)
            nesbatposheshbedehi_chart.PlotArea.Appearance.Dimensions.Margins.Left = Telerik.Charting.Styles.Unit.Percentage(20)
            ' DataBind must run before the label settings and the Items.Count check below. The
            ' series items exist only after binding.
            Me.nesbatposheshbedehi_chart.DataBind()


            nesbatposheshbedehi_chart.Series(0).Appearance.ShowLabels = True
            nesbatposheshbedehi_chart.Series(0).Appearance.LabelAppearance.Visible = True
            ' The bar width depends on the bound item count. Four periods give 15 percent; six or
            ' more give 0.
            If nesbatposheshbedehi_chart.Series(0).Items.Count < 6 Then
                nesbatposheshbedehi_chart.Series(0).Appearance.BarWidthPercent = 15
            Else
                nesbatposheshbedehi_chart.Series(0).Appearance.BarWidthPercent = 0
            End If

            ' chart_line_setting runs after binding and labelling, and Update then redraws the
            ' chart with all of these settings applied.
            Me.chart_line_setting(nesbatposheshbedehi_chart)
            nesbatposheshbedehi_chart.Update()
        Catch
            ' Close is called whether or not the failure happened while con was open. The user
            ' sees a fixed error box, and the log names this method.
            con.Close()
            RadMessageBox.Show(Me, "خطایی رخ داده لطفا دوباره امتحان کنید", "خطا", MessageBoxButtons.OK, RadMessageIcon.Error)
            Logwrite("err: Please See fetch_nesbat_nesbatposheshbedehi Sub")
        End Try
    End Sub


#End Region
#Region "VOJOOH_NAGHD_BEDEHI_HA"

    Private Sub vojoohnaghdbebedehi_btn_color_Click(sender As Object, e As EventArgs) Handles vojoohnaghdbebedehi_btn_color.Click
        chart_color(vojoohnaghdbebedehi_chart)
    End Sub

    Private Sub vojoohnaghdbebedehi_btn_pie_Click(sender As Object, e As EventArgs) Handles vojoohnaghdbebedehi_btn_pie.Click
        chart_type_pie(vojoohnaghdbebedehi_chart)
    End Sub

    Private Sub vojoohnaghdbebedehi_btn_line_Click(sender As Object, e As EventArgs) Handles vojoohnaghdbebedehi_btn_line.Click
        chart_type_line(vojoohnaghdbebedehi_chart)
    End Sub

    Private Sub vojoohnaghdbebedehi_btn_bar_Click(sender As Object, e As EventArgs) Handles vojoohnaghdbebedehi_btn_bar.Click
        chart_type_bar(vojoohnaghdbebedehi_chart)
    End Sub

    ''' <summary>
    ''' Like the other page handlers, this only refetches when the active page caption matches this
    ''' fixed text exactly.
    ''' </summary>
    Private Sub vojoohnaghdbebedehi_comp_SelectedIndexChanged(sender As Object, e As Telerik.WinControls.UI.Data.PositionChangedEventArgs) Handles vojoohnaghdbebedehi_comp.SelectedIndexChanged
        If pages.SelectedPage.Text = "وجوه نقد عملیاتی به بدهی" Then
            fetch_nesbat_vojoohnaghdbebedehi()

        End If
    End Sub

    Private Sub vojoohnaghdbebedehi_btn_chart_exp_Click(sender As Object, e As EventArgs) Handles vojoohnaghdbebedehi_btn_chart_exp.Click
        export_chart(vojoohnaghdbebedehi_chart)
    End Sub

    ''' <summary>
    ''' Same export flow as the other Excel buttons, but for vojoohnaghdbebedehi_grid with this
    ''' page's caption as the title.
    ''' </summary>
    Private Sub vojoohnaghdbebedehi_btn_excel_exp_Click(sender As Object, e As EventArgs) Handles vojoohnaghdbebedehi_btn_excel_exp.Click
        Try
            Dim saveDialog As SaveFileDialog = New SaveFileDialog()
            saveDialog.Filter = "Excel (*.xls)|*.xls"
            Dim dialogAnswer As DialogResult = saveDialog.ShowDialog(Me)
            If (dialogAnswer = Windows.Forms.DialogResult.OK) Then
                export_progress.Text = "Exporting to Excel..."
                export_progress.Value1 = 0
                export_progress.Visible = True
                vojoohnaghdbebedehi_grid.Font = New Font("B Nazanin", 12, FontStyle.Regular)

                For ij As Integer = 0 To vojoohnaghdbebedehi_grid.Columns.Count - 1
                    vojoohnaghdbebedehi_grid.MasterTemplate.Columns(ij).TextAlignment = ContentAlignment.MiddleRight
                Next
                Dim exportThread As New Thread(AddressOf RunExportToExcelML)
                ExportParamObj.path = saveDialog.FileName
                ExportParamObj.title = "وجوه نقد عملیاتی به بدهی " + vojoohnaghdbebedehi_comp.Text
                ExportParamObj.grid = vojoohnaghdbebedehi_grid
                ExportParamObj.progress = export_progress
                exportThread.Start(ExportParamObj)

            End If

        Catch
            Logwrite("err: Please See vojoohnaghdbebedehi_btn_excel_exp_Click Sub")
        End Try
    End Sub

    Private Sub vojoohnaghdbebedehi_lb_formula_Click(sender As Object, e As EventArgs) Handles vojoohnaghdbebedehi_lb_formula.Click
        Get_formula("vojoohnaghdbebedehi")
    End Sub

    Private Sub vojoohnaghdbebedehi_btn_align_Click(sender As Object, e As EventArgs) Handles vojoohnaghdbebedehi_btn_align.Click
        RTL_LTR_Axis(Me.vojoohnaghdbebedehi_chart)
    End Sub

    ''' <summary>
    ''' Follows the same steps as the other fetch methods, but reads
    ''' ahromi_vojoohnaghd_amaliati_bedehi. The tagged header cells of nesbathagrid select the
    ''' periods, the grid gets the transposed table, and the chart gets the descending view.
    ''' </summary>
    Private Sub fetch_nesbat_vojoohnaghdbebedehi()

        Dim ds As New DataSet
        Dim da As New OleDbDataAdapter
        Try

            Dim periodFilter As String = Nothing
            Dim periods As New List(Of String)

            ' Each tagged cell adds both a placeholder and its value in the same pass. This keeps
            ' the placeholder count equal to the parameter count.
            For jj As Integer = 0 To nesbathagrid.Columns.Count - 1
                If nesbathagrid.Rows(0).Cells(jj).Tag = True Then
                    If periodFilter <> Nothing Then
                        periodFilter = periodFilter & " OR financial_period=?"
                    Else
                        periodFilter = periodFilter & " financial_period=?"
                    End If
                    periods.Add(Convert.ToString(nesbathagrid.Rows(0).Cells(jj).Value))
                End If
            Next
            ' An empty filter means no period restriction, so all of the company's periods are
            ' returned.
            If periodFilter = Nothing Then
                strSql = "SELECT financial_period,ahromi_vojoohnaghd_amaliati_bedehi FROM nesbat_mali WHERE company_id=" + Company_ID.ToString() + " order by financial_period"
            Else
                strSql = "SELECT financial_period,ahromi_vojoohnaghd_amaliati_bedehi FROM nesbat_mali WHERE company_id=" + Company_ID.ToString() + " AND (" + periodFilter + " ) order by financial_period"
            End If
            con.Open()
            da = New OleDbDataAdapter(strSql, con)
            For Each period As String In periods
                ' Positional binding: parameters must be added in the same order their
                ' placeholders appear in periodFilter.
                da.SelectCommand.Parameters.AddWithValue("?", period)
            Next
            ds.Clear()
            da.Fill(ds, "vojoohnaghdbebedehi")
            con.Close()
            ' The grid gets the transposed copy, and the chart below binds to the original table.
            Dim transposedTable As DataTable = TransposeTBL(ds.Tables(0))


            vojoohnaghdbebedehi_grid.DataSource = transposedTable

            ' Minimum widths are 220 for the first column and 150 for the rest. Each header text
            ' comes from the first transposed row.
            For g As Integer = 0 To vojoohnaghdbebedehi_grid.Columns.Count - 1
                vojoohnaghdbebedehi_grid.Columns(g).MinWidth = 150
                If g = 0 Then
                    vojoohnaghdbebedehi_grid.Columns(g).MinWidth = 220
                End If
                vojoohnaghdbebedehi_grid.Columns(g).HeaderText = vojoohnaghdbebedehi_grid.Rows(0).Cells(g).Value.ToString()
            Next

            'kar baraye chart
            vojoohnaghdbebedehi_chart.DataSource = Nothing
            ' Clearing the bound state first keeps items from an earlier company out of the new
            ' binding.
            vojoohnaghdbebedehi_chart.Series.ClearDataBoundState()
            Dim dv As New DataView(ds.Tables(0))

            dv.Sort = "financial_period DESC"

            vojoohnaghdbebedehi_chart.ChartTitle.TextBlock.Text = "وجوه نقد عملیاتی به بدهی " + vojoohnaghdbebedehi_comp.Text

            Me.vojoohnaghdbebedehi_chart.DataManager.DataSource = dv
            Me.vojoohnaghdbebedehi_chart.DataManager.LabelsColumn = "financial_period"
            Me.vojoohnaghdbebedehi_chart.Series(0).Name = "ahromi_vojoohnaghd_amaliati_bedehi"
            vojoohnaghdbebedehi_chart.PlotArea.XAxis.DataLabelsColumn = "financial_period"
            vojoohnaghdbebedehi_chart.PlotArea.XAxis.Appearance.LabelAppearance.RotationAngle = 300

            vojoohnaghdbebedehi_chart.PlotArea.YAxis.Visible = Telerik.Charting.Styles.ChartAxisVisibility.[False]

            vojoohnaghdbebedehi_chart.PlotArea.YAxis2.Visible = Telerik.Charting.Styles.ChartAxisVisibility.[True]
            vojoohnaghdbebedehi_chart.PlotArea.Appearance.Dimensions.Margins.Bottom = Telerik.Charting.Styles.Unit.Percentage(20)
            vojoohnaghdbebedehi_chart.PlotArea.Appearance.Dimensions.Margins.Left = Telerik.Charting.Styles.Unit.Percentage(20)
            ' Items exist only after DataBind, so the item-count check below must follow it.
            Me.vojoohnaghdbebedehi_chart.DataBind()


            vojoohnaghdbebedehi_chart.Series(0).Appearance.ShowLabels = True
            vojoohnaghdbebedehi_chart.Series(0).Appearance.LabelAppearance.Visible = True
            ' Fewer than six bound periods give a bar width of 15 percent; otherwise the width is
            ' 0.
            If vojoohnaghdbebedehi_chart.Series(0).Items.Count < 6 Then
                vojoohnaghdbebedehi_chart.Series(0).Appearance.BarWidthPercent = 15
            Else
                vojoohnaghdbebedehi_chart.Series(0).Appearance.BarWidthPercent = 0
            End If

            Me.chart_line_setting(vojoohnaghdbebedehi_chart)
            vojoohnaghdbebedehi_chart.Update()
        Catch
            ' con is closed and the user is shown the fixed error box before the failure is logged
            ' under this method's name.
            con.Close()
            RadMessageBox.Show(Me, "خطایی رخ داده لطفا دوباره امتحان کنید", "خطا", MessageBoxButtons.OK, RadMessageIcon.Error)
            Logwrite("err: Please See fetch_nesbat_vojoohnaghdbebedehi Sub")
        End Try
    End Sub

#End Region
#Region "nesbat_sode khales"


    Private Sub nesbatsoodekhales_btn_color_Click(sender As Object, e As EventArgs) Handles nesbatsoodekhales_btn_color.Click
        chart_color(nesbatsoodekhales_chart)
    End Sub

    Private Sub nesbatsoodekhales_btn_pie_Click(sender As Object, e As EventArgs) Handles nesbatsoodekhales_btn_pie.Click
        chart_type_pie(nesbatsoodekhales_chart)
    End Sub

    ''' <summary>
    ''' Same pattern as the other fetch methods, but the selected value column is
    ''' soodavari_hashiye_forush.
    ''' </summary>
    Private Sub fetch_nesbat_nesbatsoodekhales()

        Dim ds As New DataSet
        Dim da As New OleDbDataAdapter
        Try

            Dim periodFilter As String = Nothing
            Dim periods As New List(Of String)

            For jj As Integer = 0 To nesbathagrid.Columns.Count - 1
                If nesbathagrid.Rows(0).Cells(jj).Tag = True Then
                    If periodFilter <> Nothing Then
                        periodFilter = periodFilter & " OR financial_period=?"
                    Else
                        periodFilter = periodFilter & " financial_period=?"
                    End If
                    periods.Add(Convert.ToString(nesbathagrid.Rows(0).Cells(jj).Value))
                End If
            Next
            If periodFilter = Nothing Then
                strSql = "SELECT financial_period,soodavari_hashiye_forush FROM nesbat_mali WHERE company_id=" + Company_ID.ToString() + " order by financial_period"
            Else
                strSql = "SELECT financial_period,soodavari_hashiye_forush FROM nesbat_mali WHERE company_id=" + Company_ID.ToString() + " AND (" + periodFilter + " ) order by financial_period"
            End If
            con.Open()
            da = New OleDbDataAdapter(strSql, con)
            ' One value is bound per "?", in the order the periods list was built, which is also
            ' the order of the placeholders.
            For Each period As String In periods
                da.SelectCommand.Parameters.AddWithValue("?", period)
            Next
            ds.Clear()
            da.Fill(ds, "nesbatsoodekhales")
            con.Close()
            ' The grid receives the transposed table, while the chart uses a sorted view of the
            ' untransposed one.
            Dim transposedTable As DataTable = TransposeTBL(ds.Tables(0))


            nesbatsoodekhales_grid.DataSource = transposedTable

            ' The first column gets a minimum width of 220 and the others 150. Headers are copied
            ' from the first row's cell values.
            For g As Integer = 0 To nesbatsoodekhales_grid.Columns.Count - 1
                nesbatsoodekhales_grid.Columns(g).MinWidth = 150
                If g = 0 Then
                    nesbatsoodekhales_grid.Columns(g).MinWidth = 220
                End If
                nesbatsoodekhales_grid.Columns(g).HeaderText = nesbatsoodekhales_grid.Rows(0).Cells(g).Value.ToString()
            Next

            nesbatsoodekhales_chart.DataSource = Nothing
            nesbatsoodekhales_chart.Series.ClearDataBoundState()
            Dim dv As New DataView(ds.Tables(0))

            ' Periods are shown newest first in the chart, while the SQL and grid order stays
            ' ascending.
            dv.Sort = "financial_period DESC"

            ' The chart title combines this page's fixed caption with the company currently
            ' selected in nesbatsoodekhales_comp.
            nesbatsoodekhales_chart.ChartTitle.TextBlock.Text = "نسبت سود خالص (حاشیه فروش) " + nesbatsoodekhales_comp.Text

            Me.nesbatsoodekhales_chart.DataManager.DataSource = dv
            Me.nesbatsoodekhales_chart.DataManager.LabelsColumn = "financial_period"
            Me.nesbatsoodekhales_chart.Series(0).Name = "soodavari_hashiye_forush"
            nesbatsoodekhales_chart.PlotArea.XAxis.DataLabelsColumn = "financial_period"
            nesbatsoodekhales_chart.PlotArea.XAxis.Appearance.LabelAppearance.RotationAngle = 300
            nesbatsoodekhales_chart.PlotArea.YAxis.Visible = Telerik.Charting.Styles.ChartAxisVisibility.[False]

            nesbatsoodekhales_chart.PlotArea.YAxis2.Visible = Telerik.Charting.Styles.ChartAxisVisibility.[True]
            nesbatsoodekhales_chart.PlotArea.Appearance.Dimensions.Margins.Bottom = Telerik.Charting.Styles.Unit.Percentage(20)
            nesbatsoodekhales_chart.PlotArea.Appearance.Dimensions.Margins.Left = Telerik.Charting.Styles.Unit.Percentage(20)
            ' Binding happens before the label settings and the item count check, since series
            ' items exist only after DataBind.
            Me.nesbatsoodekhales_chart.DataBind()

            nesbatsoodekhales_chart.Series(0).Appearance.ShowLabels = True
            nesbatsoodekhales_chart.Series(0).Appearance.LabelAppearance.Visible = True
            ' A chart bound to fewer than six periods gets 15 percent bars; otherwise the bar
            ' width is 0.
            If nesbatsoodekhales_chart.Series(0).Items.Count < 6 Then
                nesbatsoodekhales_chart.Series(0).Appearance.BarWidthPercent = 15
            Else
                nesbatsoodekhales_chart.Series(0).Appearance.BarWidthPercent = 0
            End If
            ' Shared line settings are applied last, after binding, just before the chart is
            ' redrawn.
            chart_line_setting(nesbatsoodekhales_chart)
            nesbatsoodekhales_chart.Update()
        Catch
            ' Any failure in this fetch closes con, shows the fixed error box and logs this
            ' method's name.
            con.Close()
            RadMessageBox.Show(Me, "خطایی رخ داده لطفا دوباره امتحان کنید", "خطا", MessageBoxButtons.OK, RadMessageIcon.Error)
            Logwrite("err: Please See fetch_nesbat_nesbatsoodekhales Sub")
        End Try
    End Sub
#End Region
End Class
