' Builds three tabs of the Dashboard form. Two of them read one ratio column per financial period
' from nesbat_mali for the current Company_ID and show the result both as a transposed grid and as
' a chart, and all three export their grid to Excel and pass chart buttons to shared helpers. The
' periods to show are taken from row 0 of nesbathagrid, where a cell counts when its Tag is True.
' Each fetch writes its query into the shared strSql field and opens and closes the shared con
' connection. Excel exports fill the shared ExportParamObj and hand it to RunExportToExcelML on a
' new thread.
Imports Telerik.WinControls
Imports Telerik.WinControls.UI
Imports System.IO
Imports System.Data.OleDb

Partial Public Class Dashboard
    Inherits Telerik.WinControls.UI.RadForm

#Region "Tabe_Dovre varize bestankaran"
    ''' <summary>
    ''' Runs only when the user confirms a file name. The progress control is reset to 0 and shown,
    ''' and the grid's font and right alignment are set here on the UI thread, all before the export
    ''' thread starts.
    ''' </summary>
    Private Sub dovrevarizbestankaran_btn_excel_exp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dovrevarizbestankaran_btn_excel_exp.Click
        Try
            Dim saveDialog As New SaveFileDialog()
            saveDialog.Filter = "Excel (*.xls)|*.xls"
            If saveDialog.ShowDialog(Me) = DialogResult.OK Then
                export_progress.Text = "Exporting to Excel..."
                export_progress.Value1 = 0
                export_progress.Visible = True
                dovrevarizbestankaran_grid.Font = New Font("B Nazanin", 12, FontStyle.Regular)
                ' Alignment is set on MasterTemplate.Columns by index, and the loop bound comes
                ' from grid.Columns.Count, so both collections are taken to have the same length.
                For k = 0 To dovrevarizbestankaran_grid.Columns.Count - 1
                    dovrevarizbestankaran_grid.MasterTemplate.Columns(k).TextAlignment = ContentAlignment.MiddleRight
                Next
                ' Start(obj) passes ExportParamObj to RunExportToExcelML as an Object parameter. The
                ' export runs off the UI thread.
                Dim exportThread As System.Threading.Thread = New System.Threading.Thread(AddressOf RunExportToExcelML)
                ' ExportParamObj is a form-level object that every export button in this file
                ' uses. Its fields are overwritten on each click, and the title joins a fixed
                ' Persian heading with the text of this tab's combo box.
                ExportParamObj.path = saveDialog.FileName
                ExportParamObj.title = "دوره واریز بستانکاران " & dovrevarizbestankaran_comp.Text
                ExportParamObj.grid = dovrevarizbestankaran_grid
                ExportParamObj.progress = export_progress
                exportThread.Start(ExportParamObj)
            End If
        Catch
            ' Errors from the dialog or the setup are only logged, with no message to the user.
            ' Exceptions raised later on the export thread do not come back to this Try.
            Logwrite("err: Please See dovrevarizbestankaran_btn_excel_exp_Click Sub")
        End Try
    End Sub
    Private Sub dovrevarizbestankaran_lb_formula_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dovrevarizbestankaran_lb_formula.Click
        ' The key passed to Get_formula is the same string used as the prefix of this tab's
        ' control names.
        Get_formula("dovrevarizbestankaran")
    End Sub
    Private Sub dovrevarizbestankaran_btn_align_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dovrevarizbestankaran_btn_align.Click
        RTL_LTR_Axis(dovrevarizbestankaran_chart)
    End Sub
#End Region

#Region "Tabe_Nesbat kala be sarmaye dar gardesh"
    ''' <summary>
    ''' Rebuilds this tab's grid and chart from nesbat_mali for Company_ID. It filters to the
    ''' periods selected in nesbathagrid, or takes all periods when none are selected. On any
    ''' exception it closes con, shows an error box and writes to the log.
    ''' </summary>
    Private Sub fetch_nesbat_nesbatkalabesarmayedargardesh()
        Dim dataset1 As New DataSet
        Dim dataAdapter1 As New OleDbDataAdapter
        Try
            Dim periodFilter As String = Nothing
            Dim periods As New List(Of String)
            ' Every column of row 0 in nesbathagrid is one period. For example, if the cells
            ' holding P1 and P2 are tagged, periodFilter becomes " financial_period=? OR
            ' financial_period=?" and periods holds P1 then P2.
            For k = 0 To nesbathagrid.Columns.Count - 1
                If nesbathagrid.Rows(0).Cells(k).Tag = True Then
                    ' In VB a String compared with Nothing is treated as empty, so the first
                    ' tagged period adds a term with no leading OR.
                    If periodFilter <> Nothing Then
                        periodFilter = periodFilter & " OR financial_period=?"
                    Else
                        periodFilter = periodFilter & " financial_period=?"
                    End If
                    periods.Add(Convert.ToString(nesbathagrid.Rows(0).Cells(k).Value))
                End If
            Next
            ' If no cell is tagged, periodFilter stays Nothing and the query returns every period
            ' of the company, sorted ascending.
            If periodFilter = Nothing Then
                strSql = "SELECT financial_period,faaliat_nesbat_kala_sarmaye_dar_gardesh FROM nesbat_mali WHERE company_id=" & Company_ID.ToString & " order by financial_period"
            Else
                ' The OR terms are wrapped in parentheses so that the company_id condition applies
                ' to every period term.
                strSql = "SELECT financial_period,faaliat_nesbat_kala_sarmaye_dar_gardesh FROM nesbat_mali WHERE company_id=" & Company_ID.ToString & " AND (" & periodFilter & " ) order by financial_period"
            End If

            ' con is shared with the rest of the form. It is opened here and closed straight after
            ' Fill, so it must be closed when this method starts.
            con.Open()
            dataAdapter1 = New OleDbDataAdapter(strSql, con)
            For Each periodValue As String In periods
                ' OleDb binds "?" placeholders by position and ignores the name given here. The
                ' order of periods must match the order of the placeholders built above.
                dataAdapter1.SelectCommand.Parameters.AddWithValue("?", periodValue)
            Next
            dataset1.Clear()
            dataAdapter1.Fill(dataset1, "nesbatkalabesarmayedargardesh")
            con.Close()

            Dim transposedTable As New DataTable
            ' Tables(0) is the "nesbatkalabesarmayedargardesh" table just filled, because dataset1
            ' is new and Fill adds only that table.
            transposedTable = TransposeTBL(dataset1.Tables(0))

            nesbatkalabesarmayedargardesh_grid.DataSource = transposedTable

            ' Every column gets a minimum width of 150, and the first column is then raised to
            ' 220.
            For i = 0 To nesbatkalabesarmayedargardesh_grid.Columns.Count - 1
                nesbatkalabesarmayedargardesh_grid.Columns(i).MinWidth = 150
                If i = 0 Then
                    nesbatkalabesarmayedargardesh_grid.Columns(i).MinWidth = 220
                End If
                ' Header text is copied from the first row of the transposed grid. If that grid
                ' has no rows, Rows(0) throws and control goes to the Catch.
                nesbatkalabesarmayedargardesh_grid.Columns(i).HeaderText = nesbatkalabesarmayedargardesh_grid.Rows(0).Cells(i).Value.ToString
            Next

            ' The chart's earlier binding is cleared so that rebinding does not mix in series from
            ' the last fetch.
            nesbatkalabesarmayedargardesh_chart.DataSource = Nothing
            nesbatkalabesarmayedargardesh_chart.Series.ClearDataBoundState()
            ' The chart reads a DataView sorted by financial_period descending, while the grid
            ' keeps the ascending order from the SQL, so the two show periods in opposite orders.
            Dim dv As New DataView(dataset1.Tables(0))
            dv.Sort = "financial_period DESC"
            nesbatkalabesarmayedargardesh_chart.ChartTitle.TextBlock.Text = "نسبت کالا به سرمایه در گردش " & nesbatkalabesarmayedargardesh_comp.Text
            nesbatkalabesarmayedargardesh_chart.DataManager.DataSource = dv
            nesbatkalabesarmayedargardesh_chart.DataManager.LabelsColumn = "financial_period"
            nesbatkalabesarmayedargardesh_chart.Series(0).Name = "faaliat_nesbat_kala_sarmaye_dar_gardesh"
            nesbatkalabesarmayedargardesh_chart.PlotArea.XAxis.DataLabelsColumn = "financial_period"
            ' 300 degrees tilts the period labels so that long labels on the X axis do not
            ' overlap.
            nesbatkalabesarmayedargardesh_chart.PlotArea.XAxis.Appearance.LabelAppearance.RotationAngle = 300
            nesbatkalabesarmayedargardesh_chart.PlotArea.YAxis.Visible = Telerik.Charting.Styles.ChartAxisVisibility.True
            nesbatkalabesarmayedargardesh_chart.PlotArea.YAxis2.Visible = Telerik.Charting.Styles.ChartAxisVisibility.False
            nesbatkalabesarmayedargardesh_chart.PlotArea.Appearance.Dimensions.Margins.Bottom = Telerik.Charting.Styles.Unit.Percentage(20)
            nesbatkalabesarmayedargardesh_chart.PlotArea.Appearance.Dimensions.Margins.Left = Telerik.Charting.Styles.Unit.Percentage(20)
            ' DataBind runs only after the data source, the label column and the axis settings are
            ' all in place. The label settings and Items.Count below are read from Series(0) after
            ' binding.
            nesbatkalabesarmayedargardesh_chart.DataBind()
            nesbatkalabesarmayedargardesh_chart.Series(0).Appearance.ShowLabels = True
            nesbatkalabesarmayedargardesh_chart.Series(0).Appearance.LabelAppearance.Visible = True
            ' For example, 4 periods give 4 items, which is under 6, so the bar width is set to 15
            ' percent. 6 or more periods set it to 0.
            If nesbatkalabesarmayedargardesh_chart.Series(0).Items.Count < 6 Then
                nesbatkalabesarmayedargardesh_chart.Series(0).Appearance.BarWidthPercent = 15
            Else
                nesbatkalabesarmayedargardesh_chart.Series(0).Appearance.BarWidthPercent = 0
            End If
            chart_line_setting(nesbatkalabesarmayedargardesh_chart)
            nesbatkalabesarmayedargardesh_chart.Update()
        Catch
            ' Closing con here means a failure between Open and Close does not leave the shared
            ' connection open for the next fetch.
            con.Close()
            RadMessageBox.Show(Me, "خطایی رخ داده لطفا دوباره امتحان کنید", "خطا", MessageBoxButtons.OK, RadMessageIcon.Error)
            Logwrite("err: Please See fetch_nesbat_nesbatkalabesarmayedargardesh Sub")
        End Try
    End Sub
    Private Sub nesbatkalabesarmayedargardesh_btn_color_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nesbatkalabesarmayedargardesh_btn_color.Click
        chart_color(nesbatkalabesarmayedargardesh_chart)
    End Sub
    Private Sub nesbatkalabesarmayedargardesh_btn_pie_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nesbatkalabesarmayedargardesh_btn_pie.Click
        chart_type_pie(nesbatkalabesarmayedargardesh_chart)
    End Sub
    Private Sub nesbatkalabesarmayedargardesh_btn_line_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nesbatkalabesarmayedargardesh_btn_line.Click
        chart_type_line(nesbatkalabesarmayedargardesh_chart)
    End Sub
    Private Sub nesbatkalabesarmayedargardesh_btn_bar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nesbatkalabesarmayedargardesh_btn_bar.Click
        chart_type_bar(nesbatkalabesarmayedargardesh_chart)
    End Sub
    Private Sub nesbatkalabesarmayedargardesh_comp_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As Telerik.WinControls.UI.Data.PositionChangedEventArgs) Handles nesbatkalabesarmayedargardesh_comp.SelectedIndexChanged
        ' The query runs only when the selected page's text matches this tab's title, so a combo
        ' change while another page is shown does nothing.
        If pages.SelectedPage.Text = "نسبت کالا به سرمایه در گردش" Then
            fetch_nesbat_nesbatkalabesarmayedargardesh()
        End If
    End Sub
    Private Sub nesbatkalabesarmayedargardesh_btn_chart_exp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nesbatkalabesarmayedargardesh_btn_chart_exp.Click
        export_chart(nesbatkalabesarmayedargardesh_chart)
    End Sub
    ''' <summary>
    ''' Same steps as the other export handlers, but with this tab's grid and title. The user has to
    ''' confirm a file before the grid is changed or the thread starts.
    ''' </summary>
    Private Sub nesbatkalabesarmayedargardesh_btn_excel_exp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nesbatkalabesarmayedargardesh_btn_excel_exp.Click
        Try

            Dim saveDialog As New SaveFileDialog()
            saveDialog.Filter = "Excel (*.xls)|*.xls"
            If saveDialog.ShowDialog(Me) = DialogResult.OK Then
                export_progress.Text = "Exporting to Excel..."
                export_progress.Value1 = 0
                export_progress.Visible = True
                nesbatkalabesarmayedargardesh_grid.Font = New Font("B Nazanin", 12, FontStyle.Regular)
                For k = 0 To nesbatkalabesarmayedargardesh_grid.Columns.Count - 1
                    nesbatkalabesarmayedargardesh_grid.MasterTemplate.Columns(k).TextAlignment = ContentAlignment.MiddleRight
                Next
                Dim exportThread As System.Threading.Thread = New System.Threading.Thread(AddressOf RunExportToExcelML)
                ExportParamObj.path = saveDialog.FileName
                ExportParamObj.title = "نسبت کالا به سرمایه در گردش " & nesbatkalabesarmayedargardesh_comp.Text
                ExportParamObj.grid = nesbatkalabesarmayedargardesh_grid
                ExportParamObj.progress = export_progress
                exportThread.Start(ExportParamObj)
            End If
        Catch
            ' Only logged. Errors on the export thread are not caught by this Try.
            Logwrite("err: Please See nesbatkalabesarmayedargardesh_btn_excel_exp_Click Sub")
        End Try
    End Sub
    Private Sub nesbatkalabesarmayedargardesh_lb_formula_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nesbatkalabesarmayedargardesh_lb_formula.Click
        Get_formula("nesbatkalabesarmayedargardesh")
    End Sub
    Private Sub nesbatkalabesarmayedargardesh_btn_align_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nesbatkalabesarmayedargardesh_btn_align.Click
        RTL_LTR_Axis(nesbatkalabesarmayedargardesh_chart)
    End Sub
#End Region

#Region "Tabe_Gardeshsarmayejari"
    ''' <summary>
    ''' Same steps as fetch_nesbat_nesbatkalabesarmayedargardesh, but it reads
    ''' faaliat_gardesh_sarmaye_jari, fills the table "gardeshsarmayejari" and writes to this tab's
    ''' grid and chart.
    ''' </summary>
    Private Sub fetch_nesbat_gardeshsarmayejari()
        Dim dataset1 As New DataSet
        Dim dataAdapter1 As New OleDbDataAdapter
        Try
            Dim periodFilter As String = Nothing
            Dim periods As New List(Of String)
            ' Reads the same tagged row-0 cells of nesbathagrid as the other fetch, so both tabs
            ' show the same period selection.
            For k = 0 To nesbathagrid.Columns.Count - 1
                If nesbathagrid.Rows(0).Cells(k).Tag = True Then
                    If periodFilter <> Nothing Then
                        periodFilter = periodFilter & " OR financial_period=?"
                    Else
                        periodFilter = periodFilter & " financial_period=?"
                    End If
                    periods.Add(Convert.ToString(nesbathagrid.Rows(0).Cells(k).Value))
                End If
            Next
            If periodFilter = Nothing Then
                strSql = "SELECT financial_period,faaliat_gardesh_sarmaye_jari FROM nesbat_mali WHERE company_id=" & Company_ID.ToString & " order by financial_period"
            Else
                ' With two tagged periods, this produces "... AND ( financial_period=? OR
                ' financial_period=? ) order by financial_period", with one parameter bound per
                ' "?".
                strSql = "SELECT financial_period,faaliat_gardesh_sarmaye_jari FROM nesbat_mali WHERE company_id=" & Company_ID.ToString & " AND (" & periodFilter & " ) order by financial_period"
            End If

            ' This uses the same shared con as the other fetch, so the two must not overlap while
            ' the connection is open.
            con.Open()
            dataAdapter1 = New OleDbDataAdapter(strSql, con)
            For Each periodValue As String In periods
                ' Positional binding means periods must stay in placeholder order.
                dataAdapter1.SelectCommand.Parameters.AddWithValue("?", periodValue)
            Next
            dataset1.Clear()
            dataAdapter1.Fill(dataset1, "gardeshsarmayejari")
            con.Close()

            ' The grid gets the transposed table, while the chart below binds the untransposed
            ' Tables(0).
            Dim transposedTable As DataTable = TransposeTBL(dataset1.Tables(0))

            gardeshsarmayejari_grid.DataSource = transposedTable

            For i = 0 To gardeshsarmayejari_grid.Columns.Count - 1
                gardeshsarmayejari_grid.Columns(i).MinWidth = 150
                If i = 0 Then
                    gardeshsarmayejari_grid.Columns(i).MinWidth = 220
                End If
                ' The first row of the transposed grid supplies the column headers. An empty
                ' result throws here and ends in the Catch.
                gardeshsarmayejari_grid.Columns(i).HeaderText = gardeshsarmayejari_grid.Rows(0).Cells(i).Value.ToString
            Next

            gardeshsarmayejari_chart.DataSource = Nothing
            gardeshsarmayejari_chart.Series.ClearDataBoundState()
            Dim dv As New DataView(dataset1.Tables(0))
            ' Descending order here is for the chart only. The grid keeps the ascending order from
            ' the SQL.
            dv.Sort = "financial_period DESC"
            gardeshsarmayejari_chart.ChartTitle.TextBlock.Text = "گردش سرمایه جاری " & gardeshsarmayejari_comp.Text
            gardeshsarmayejari_chart.DataManager.DataSource = dv
            gardeshsarmayejari_chart.DataManager.LabelsColumn = "financial_period"
            gardeshsarmayejari_chart.Series(0).Name = "faaliat_gardesh_sarmaye_jari"
            gardeshsarmayejari_chart.PlotArea.XAxis.DataLabelsColumn = "financial_period"
            gardeshsarmayejari_chart.PlotArea.XAxis.Appearance.LabelAppearance.RotationAngle = 300
            gardeshsarmayejari_chart.PlotArea.YAxis.Visible = Telerik.Charting.Styles.ChartAxisVisibility.True
            gardeshsarmayejari_chart.PlotArea.YAxis2.Visible = Telerik.Charting.Styles.ChartAxisVisibility.False
            gardeshsarmayejari_chart.PlotArea.Appearance.Dimensions.Margins.Bottom = Telerik.Charting.Styles.Unit.Percentage(20)
            gardeshsarmayejari_chart.PlotArea.Appearance.Dimensions.Margins.Left = Telerik.Charting.Styles.Unit.Percentage(20)
            ' Binding happens after every data source and axis setting has been assigned.
            gardeshsarmayejari_chart.DataBind()
            gardeshsarmayejari_chart.Series(0).Appearance.ShowLabels = True
            gardeshsarmayejari_chart.Series(0).Appearance.LabelAppearance.Visible = True
            ' Under 6 bound items the bar width is 15 percent, so 3 periods give 15. Otherwise it
            ' is 0.
            If gardeshsarmayejari_chart.Series(0).Items.Count < 6 Then
                gardeshsarmayejari_chart.Series(0).Appearance.BarWidthPercent = 15
            Else
                gardeshsarmayejari_chart.Series(0).Appearance.BarWidthPercent = 0
            End If
            chart_line_setting(gardeshsarmayejari_chart)
            gardeshsarmayejari_chart.Update()
        Catch
            ' The shared connection is closed on failure so that the next fetch can open it again.
            con.Close()
            RadMessageBox.Show(Me, "خطایی رخ داده لطفا دوباره امتحان کنید", "خطا", MessageBoxButtons.OK, RadMessageIcon.Error)
            Logwrite("err: Please See fetch_nesbat_gardeshsarmayejari Sub")
        End Try
    End Sub
    Private Sub gardeshsarmayejari_btn_color_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles gardeshsarmayejari_btn_color.Click
        chart_color(gardeshsarmayejari_chart)
    End Sub
    Private Sub gardeshsarmayejari_btn_pie_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles gardeshsarmayejari_btn_pie.Click
        chart_type_pie(gardeshsarmayejari_chart)
    End Sub
    Private Sub gardeshsarmayejari_btn_line_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles gardeshsarmayejari_btn_line.Click
        chart_type_line(gardeshsarmayejari_chart)
    End Sub
    Private Sub gardeshsarmayejari_btn_bar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles gardeshsarmayejari_btn_bar.Click
        chart_type_bar(gardeshsarmayejari_chart)
    End Sub
    Private Sub gardeshsarmayejari_comp_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As Telerik.WinControls.UI.Data.PositionChangedEventArgs) Handles gardeshsarmayejari_comp.SelectedIndexChanged
        ' Refetches only while this tab's page is selected. The page text must stay equal to this
        ' string for the refresh to run.
        If pages.SelectedPage.Text = "گردش سرمایه جاری" Then
            fetch_nesbat_gardeshsarmayejari()
        End If
    End Sub
    Private Sub gardeshsarmayejari_btn_chart_exp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles gardeshsarmayejari_btn_chart_exp.Click
        export_chart(gardeshsarmayejari_chart)
    End Sub
    ''' <summary>
    ''' Fills ExportParamObj with this tab's file path, title, grid and progress control, then
    ''' starts RunExportToExcelML on its own thread.
    ''' </summary>
    Private Sub gardeshsarmayejari_btn_excel_exp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles gardeshsarmayejari_btn_excel_exp.Click
        Try
            Dim saveDialog As New SaveFileDialog()
            saveDialog.Filter = "Excel (*.xls)|*.xls"
            If saveDialog.ShowDialog(Me) = DialogResult.OK Then
                export_progress.Text = "Exporting to Excel..."
                export_progress.Value1 = 0
                export_progress.Visible = True
                gardeshsarmayejari_grid.Font = New Font("B Nazanin", 12, FontStyle.Regular)
                For k = 0 To gardeshsarmayejari_grid.Columns.Count - 1
                    gardeshsarmayejari_grid.MasterTemplate.Columns(k).TextAlignment = ContentAlignment.MiddleRight
                Next
                Dim exportThread As System.Threading.Thread = New System.Threading.Thread(AddressOf RunExportToExcelML)
                ExportParamObj.path = saveDialog.FileName
                ExportParamObj.title = "گردش سرمایه جاری " & gardeshsarmayejari_comp.Text
                ExportParamObj.grid = gardeshsarmayejari_grid
                ExportParamObj.progress = export_progress
                exportThread.Start(ExportParamObj)
            End If
        Catch
            ' Failures before the thread starts are logged without telling the user.
            Logwrite("err: Please See gardeshsarmayejari_btn_excel_exp_Click Sub")
        End Try
    End Sub
    Private Sub gardeshsarmayejari_lb_formula_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles gardeshsarmayejari_lb_formula.Click
        Get_formula("gardeshsarmayejari")
    End Sub
    Private Sub gardeshsarmayejari_btn_align_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles gardeshsarmayejari_btn_align.Click
        RTL_LTR_Axis(gardeshsarmayejari_chart)
    End Sub
#End Region

End Class
