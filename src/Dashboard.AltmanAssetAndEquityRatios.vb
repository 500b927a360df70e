' Loads and displays two ratio columns from the nesbat_mali table, altmen_bazdeh_daraei and
' altmen_sarmaye_be_bedehi, on their dashboard pages, and also handles the Excel export, formula
' and align buttons of the tavanpardakhtsoodenaghdi page. Each fetch routine reads the periods
' ticked in row 0 of nesbathagrid and queries the table for Company_ID through the shared
' connection con. It shows the result transposed in a grid and unchanged, sorted newest first, in
' a chart. Changing a page's company combo re-runs its fetch only while that page is the selected
' tab. Excel exports fill the shared ExportParamObj and pass it to RunExportToExcelML on a new
' thread, while chart buttons hand the chart to shared helpers of the class.
Imports System.Data.OleDb
Imports System.Threading
Imports System.Management

Partial Public Class Dashboard
    Inherits Telerik.WinControls.UI.RadForm

    ''' <summary>
    ''' The grid is formatted on the UI thread, with its font set and every column right-aligned, so
    ''' the grid passed to RunExportToExcelML already carries that formatting. The progress bar is
    ''' reset to 0 and shown before the worker starts. Cancelling the dialog does nothing.
    ''' </summary>
    Private Sub tavanpardakhtsoodenaghdi_btn_excel_exp_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tavanpardakhtsoodenaghdi_btn_excel_exp.Click
        Try
            Dim saveDialog As New SaveFileDialog()
            saveDialog.Filter = "Excel (*.xls)|*.xls"
            If saveDialog.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then

                export_progress.Text = "Exporting to Excel..."

                export_progress.Value1 = 0
                export_progress.Visible = True

                tavanpardakhtsoodenaghdi_grid.Font = New Font("B Nazanin", 12, FontStyle.Regular)

                For j As Integer = 0 To tavanpardakhtsoodenaghdi_grid.Columns.Count - 1
                    tavanpardakhtsoodenaghdi_grid.MasterTemplate.Columns(j).TextAlignment = ContentAlignment.MiddleRight
                Next


                ' Creating the thread does not run it. Filling ExportParamObj between here and
                ' Start is still in time, because the thread only gets the object when Start
                ' passes it in.
                Dim exportThread As New System.Threading.Thread(AddressOf RunExportToExcelML)

                ' ExportParamObj is one shared object that all three export handlers in this file
                ' reuse. Each handler overwrites all four fields before calling Start.
                ExportParamObj.path = saveDialog.FileName 'path
                ExportParamObj.title = "توان پرداخت سود نقدی (OI) " + tavanpardakhtsoodenaghdi_comp.Text 'title
                ExportParamObj.grid = tavanpardakhtsoodenaghdi_grid 'grid
                ExportParamObj.progress = export_progress 'export progress

                exportThread.Start(ExportParamObj)
            End If

        Catch ex As Exception
            ' Export failures are only logged. Unlike the fetch routines, no message box appears,
            ' so the user gets no notice.
            Logwrite("err: Please See tavanpardakhtsoodenaghdi_btn_excel_exp_Click Sub")
        End Try
    End Sub

    Private Sub tavanpardakhtsoodenaghdi_lb_formula_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tavanpardakhtsoodenaghdi_lb_formula.Click
        ' Passes this page's control-name prefix as the key to Get_formula, as the other formula
        ' labels do with their own prefixes.
        Get_formula("tavanpardakhtsoodenaghdi")
    End Sub

    Private Sub tavanpardakhtsoodenaghdi_btn_align_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tavanpardakhtsoodenaghdi_btn_align.Click
        ' RTL_LTR_Axis receives the chart control itself; each page's align button passes its own
        ' chart.
        RTL_LTR_Axis(tavanpardakhtsoodenaghdi_chart)
    End Sub

    ''' <summary>
    ''' Fills bazdehdaraiealtmen_grid and bazdehdaraiealtmen_chart with altmen_bazdeh_daraei per
    ''' financial period for Company_ID, limited to the periods ticked in nesbathagrid. One DataSet
    ''' feeds both views: a transposed copy for the grid, and a descending DataView for the chart.
    ''' Any exception, including a failed Open, closes con and shows an error box.
    ''' </summary>
    Private Sub fetch_nesbat_bazdehdaraiealtmen()
        Dim ds As New DataSet
        Dim adp As New OleDbDataAdapter
        Try
            Dim periodFilter As String = Nothing
            Dim periods As New List(Of Object)
            For i As Integer = 0 To nesbathagrid.Columns.Count - 1
                ' A period column counts as selected when its row-0 cell has Tag = True, and that
                ' cell's Value becomes the parameter. Example: with four columns and only columns
                ' 1 and 3 tagged, periodFilter becomes " financial_period=? OR financial_period=?"
                ' and periods holds two values.
                If nesbathagrid.Rows(0).Cells(i).Tag = True Then
                    ' OLE DB binds "?" placeholders by position, not by name. Each value must
                    ' therefore be added to periods in the same pass that appends its
                    ' placeholder. Reordering either one pairs the wrong period with the wrong
                    ' "?".
                    If periodFilter <> Nothing Then
                        periodFilter = periodFilter & " OR financial_period=?"
                    Else
                        ' VB compares a Nothing string as equal to the empty string. The first
                        ' match therefore lands here and gets no leading OR.
                        periodFilter = periodFilter & " financial_period=?"
                    End If
                    periods.Add(Convert.ToString(nesbathagrid.Rows(0).Cells(i).Value))
                End If
            Next

            ' When no period is ticked the filter stays Nothing, and every period stored for the
            ' company is returned.
            If periodFilter = Nothing Then
                strSql = "SELECT financial_period,altmen_bazdeh_daraei FROM nesbat_mali WHERE company_id=" & Company_ID.ToString & " order by financial_period"
            Else
                strSql = "SELECT financial_period,altmen_bazdeh_daraei FROM nesbat_mali WHERE company_id=" & Company_ID.ToString & " AND (" & periodFilter & " ) order by financial_period"
            End If

            ' con is a shared connection. It is open only around Fill, and the Catch closes it
            ' too, so a failure after Open does not leave it open for the next fetch. Closing an
            ' already closed connection has no effect in ADO.NET.
            con.Open()
            adp = New OleDbDataAdapter(strSql, con)
            For Each filterValue As Object In periods
                adp.SelectCommand.Parameters.AddWithValue("?", filterValue)
            Next
            ds.Clear()
            adp.Fill(ds, "bazdehdaraiealtmen")
            con.Close()

            ' The grid shows the query result after TransposeTBL. The chart further down still
            ' uses the untransposed ds.Tables(0).
            Dim transposedTable As DataTable = TransposeTBL(ds.Tables(0))

            bazdehdaraiealtmen_grid.DataSource = transposedTable

            ' Column 0 gets the wider 220 minimum width and all others get 150. Each header text
            ' is copied from the same column's cell in row 0 of the transposed table, so that row
            ' must exist. If it does not, Rows(0) throws and the Catch reports the error.
            For i As Integer = 0 To bazdehdaraiealtmen_grid.Columns.Count - 1
                bazdehdaraiealtmen_grid.Columns(i).MinWidth = 150
                If i = 0 Then
                    bazdehdaraiealtmen_grid.Columns(i).MinWidth = 220
                End If
                bazdehdaraiealtmen_grid.Columns(i).HeaderText = bazdehdaraiealtmen_grid.Rows(0).Cells(i).Value.ToString 'Column Header Text
            Next


            ' Clearing the earlier binding before rebinding keeps items from a previous company or
            ' period selection out of the new chart.
            bazdehdaraiealtmen_chart.DataSource = Nothing
            bazdehdaraiealtmen_chart.Series.ClearDataBoundState()


            Dim dv As New DataView(ds.Tables(0))
            ' The SQL orders periods ascending, but this view sorts them descending, so the chart
            ' lists the latest period first whatever order the grid shows.
            dv.Sort = "financial_period DESC"

            bazdehdaraiealtmen_chart.ChartTitle.TextBlock.Text = "بازده دارایی (شاخص ورشکستگی آلتمن) " + bazdehdaraiealtmen_comp.Text
            bazdehdaraiealtmen_chart.DataManager.DataSource = dv 'Chart DataSource Query
            bazdehdaraiealtmen_chart.DataManager.LabelsColumn = "financial_period"
            ' The series is named after the selected value column, and labels and X-axis text come
            ' from financial_period.
            bazdehdaraiealtmen_chart.Series(0).Name = "altmen_bazdeh_daraei"
            bazdehdaraiealtmen_chart.PlotArea.XAxis.DataLabelsColumn = "financial_period"

            bazdehdaraiealtmen_chart.PlotArea.XAxis.Appearance.LabelAppearance.RotationAngle = 300

            bazdehdaraiealtmen_chart.PlotArea.YAxis.Visible = Telerik.Charting.Styles.ChartAxisVisibility.[True]
            bazdehdaraiealtmen_chart.PlotArea.YAxis2.Visible = Telerik.Charting.Styles.ChartAxisVisibility.[False]
            bazdehdaraiealtmen_chart.PlotArea.Appearance.Dimensions.Margins.Bottom = Telerik.Charting.Styles.Unit.Percentage(20)
            bazdehdaraiealtmen_chart.PlotArea.Appearance.Dimensions.Margins.Left = Telerik.Charting.Styles.Unit.Percentage(20)

            bazdehdaraiealtmen_chart.DataBind()

            bazdehdaraiealtmen_chart.Series(0).Appearance.ShowLabels = True
            bazdehdaraiealtmen_chart.Series(0).Appearance.LabelAppearance.Visible = True

            ' Bar width depends on how many periods were bound. With 4 items it is 15 percent;
            ' with 6 or more it is 0.
            If bazdehdaraiealtmen_chart.Series(0).Items.Count < 6 Then
                bazdehdaraiealtmen_chart.Series(0).Appearance.BarWidthPercent = 15
            Else
                bazdehdaraiealtmen_chart.Series(0).Appearance.BarWidthPercent = 0
            End If

            ' chart_line_setting runs after binding and bar sizing, so it works on the final
            ' items. Update then redraws the chart.
            chart_line_setting(bazdehdaraiealtmen_chart)

            bazdehdaraiealtmen_chart.Update()

        Catch ex As Exception
            con.Close()
            ' Failures in opening, querying, transposing or binding all end here, with both a
            ' message box and a log line.
            Telerik.WinControls.RadMessageBox.Show(Me, "خطایی رخ داده لطفا دوباره امتحان کنید", "خطا", MessageBoxButtons.OK, Telerik.WinControls.RadMessageIcon.Error)
            Logwrite("err: Please See fetch_nesbat_bazdehdaraiealtmen Sub")
        End Try


    End Sub

    Private Sub bazdehdaraiealtmen_btn_color_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles bazdehdaraiealtmen_btn_color.Click
        chart_color(bazdehdaraiealtmen_chart)
    End Sub

    ''' <summary>
    ''' The color, pie, line and bar buttons each pass this page's chart to a shared helper of the
    ''' class.
    ''' </summary>
    Private Sub bazdehdaraiealtmen_btn_pie_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles bazdehdaraiealtmen_btn_pie.Click
        chart_type_pie(bazdehdaraiealtmen_chart)
    End Sub

    Private Sub bazdehdaraiealtmen_btn_line_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles bazdehdaraiealtmen_btn_line.Click
        chart_type_line(bazdehdaraiealtmen_chart)
    End Sub

    Private Sub bazdehdaraiealtmen_btn_bar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles bazdehdaraiealtmen_btn_bar.Click
        chart_type_bar(bazdehdaraiealtmen_chart)
    End Sub

    Private Sub bazdehdaraiealtmen_comp_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As Telerik.WinControls.UI.Data.PositionChangedEventArgs) Handles bazdehdaraiealtmen_comp.SelectedIndexChanged
        ' Re-queries only while this page is the selected tab, which is found by comparing
        ' captions. This literal must match the page's caption exactly, or company changes never
        ' refresh the page.
        If pages.SelectedPage.Text = "بازده دارایی (شاخص ورشکستگی آلتمن)" Then
            fetch_nesbat_bazdehdaraiealtmen()
        End If
    End Sub

    Private Sub bazdehdaraiealtmen_btn_chart_exp_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles bazdehdaraiealtmen_btn_chart_exp.Click
        ' export_chart receives the chart control, so the image reflects whatever type and colors
        ' the buttons last applied.
        export_chart(bazdehdaraiealtmen_chart)
    End Sub

    ''' <summary>
    ''' Follows the same steps as the tavanpardakhtsoodenaghdi export, using this page's grid and
    ''' title. The shared ExportParamObj is overwritten again here.
    ''' </summary>
    Private Sub bazdehdaraiealtmen_btn_excel_exp_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles bazdehdaraiealtmen_btn_excel_exp.Click
        Try
            Dim saveDialog As New SaveFileDialog()
            saveDialog.Filter = "Excel (*.xls)|*.xls"
            If saveDialog.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then

                export_progress.Text = "Exporting to Excel..."

                export_progress.Value1 = 0
                export_progress.Visible = True

                bazdehdaraiealtmen_grid.Font = New Font("B Nazanin", 12, FontStyle.Regular)

                For j As Integer = 0 To bazdehdaraiealtmen_grid.Columns.Count - 1
                    bazdehdaraiealtmen_grid.MasterTemplate.Columns(j).TextAlignment = ContentAlignment.MiddleRight
                Next


                Dim exportThread As New System.Threading.Thread(AddressOf RunExportToExcelML)

                ExportParamObj.path = saveDialog.FileName 'path
                ExportParamObj.title = "بازده دارایی (شاخص ورشکستگی آلتمن) " + bazdehdaraiealtmen_comp.Text 'title
                ExportParamObj.grid = bazdehdaraiealtmen_grid 'grid
                ExportParamObj.progress = export_progress 'export progress

                exportThread.Start(ExportParamObj)
            End If

        Catch ex As Exception
            Logwrite("err: Please See bazdehdaraiealtmen_btn_excel_exp_Click Sub")
        End Try
    End Sub

    Private Sub bazdehdaraiealtmen_lb_formula_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles bazdehdaraiealtmen_lb_formula.Click
        Get_formula("bazdehdaraiealtmen")
    End Sub

    Private Sub bazdehdaraiealtmen_btn_align_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles bazdehdaraiealtmen_btn_align.Click
        RTL_LTR_Axis(bazdehdaraiealtmen_chart)
    End Sub

    ''' <summary>
    ''' Follows the same steps as fetch_nesbat_bazdehdaraiealtmen but reads altmen_sarmaye_be_bedehi
    ''' and fills the nesbatsarmayebebedehialtmen grid and chart. The two routines are separate
    ''' copies, so a change to the shared steps has to be made in both.
    ''' </summary>
    Private Sub fetch_nesbat_nesbatsarmayebebedehialtmen()
        Dim ds As New DataSet
        Dim adp As New OleDbDataAdapter
        Try
            Dim periodFilter As String = Nothing
            Dim periods As New List(Of Object)
            For i As Integer = 0 To nesbathagrid.Columns.Count - 1
                ' Placeholders and values are again appended in the same pass, so each "?" keeps
                ' the position of its period.
                If nesbathagrid.Rows(0).Cells(i).Tag = True Then
                    If periodFilter <> Nothing Then
                        periodFilter = periodFilter & " OR financial_period=?"
                    Else
                        periodFilter = periodFilter & " financial_period=?"
                    End If
                    periods.Add(Convert.ToString(nesbathagrid.Rows(0).Cells(i).Value))
                End If
            Next

            ' An empty selection again drops the period filter and returns every period for
            ' Company_ID.
            If periodFilter = Nothing Then
                strSql = "SELECT financial_period,altmen_sarmaye_be_bedehi FROM nesbat_mali WHERE company_id=" & Company_ID.ToString & " order by financial_period"
            Else
                strSql = "SELECT financial_period,altmen_sarmaye_be_bedehi FROM nesbat_mali WHERE company_id=" & Company_ID.ToString & " AND (" & periodFilter & " ) order by financial_period"
            End If

            con.Open()
            adp = New OleDbDataAdapter(strSql, con)
            For Each filterValue As Object In periods
                adp.SelectCommand.Parameters.AddWithValue("?", filterValue)
            Next
            ds.Clear()
            ' The DataSet table name differs for each page, but the code below reads the table by
            ' index 0.
            adp.Fill(ds, "nesbatsarmayebebedehialtmen")
            con.Close()

            Dim transposedTable As DataTable = TransposeTBL(ds.Tables(0))

            nesbatsarmayebebedehialtmen_grid.DataSource = transposedTable

            For i As Integer = 0 To nesbatsarmayebebedehialtmen_grid.Columns.Count - 1
                nesbatsarmayebebedehialtmen_grid.Columns(i).MinWidth = 150
                If i = 0 Then
                    nesbatsarmayebebedehialtmen_grid.Columns(i).MinWidth = 220
                End If
                ' Headers come from row 0 of the transposed table, so a result without rows throws
                ' here into the Catch.
                nesbatsarmayebebedehialtmen_grid.Columns(i).HeaderText = nesbatsarmayebebedehialtmen_grid.Rows(0).Cells(i).Value.ToString 'Column Header Text
            Next


            nesbatsarmayebebedehialtmen_chart.DataSource = Nothing
            nesbatsarmayebebedehialtmen_chart.Series.ClearDataBoundState()


            Dim dv As New DataView(ds.Tables(0))
            ' The chart is sorted latest period first, independent of the ascending query order.
            dv.Sort = "financial_period DESC"

            nesbatsarmayebebedehialtmen_chart.ChartTitle.TextBlock.Text = "نسبت سرمایه به بدهی (شاخص ورشکستگی آلتمن) " + nesbatsarmayebebedehialtmen_comp.Text
            nesbatsarmayebebedehialtmen_chart.DataManager.DataSource = dv 'Chart DataSource Query
            nesbatsarmayebebedehialtmen_chart.DataManager.LabelsColumn = "financial_period"
            nesbatsarmayebebedehialtmen_chart.Series(0).Name = "altmen_sarmaye_be_bedehi"
            nesbatsarmayebebedehialtmen_chart.PlotArea.XAxis.DataLabelsColumn = "financial_period"

            nesbatsarmayebebedehialtmen_chart.PlotArea.XAxis.Appearance.LabelAppearance.RotationAngle = 300

            nesbatsarmayebebedehialtmen_chart.PlotArea.YAxis.Visible = Telerik.Charting.Styles.ChartAxisVisibility.[True]
            nesbatsarmayebebedehialtmen_chart.PlotArea.YAxis2.Visible = Telerik.Charting.Styles.ChartAxisVisibility.[False]
            nesbatsarmayebebedehialtmen_chart.PlotArea.Appearance.Dimensions.Margins.Bottom = Telerik.Charting.Styles.Unit.Percentage(20)
            nesbatsarmayebebedehialtmen_chart.PlotArea.Appearance.Dimensions.Margins.Left = Telerik.Charting.Styles.Unit.Percentage(20)

            nesbatsarmayebebedehialtmen_chart.DataBind()

            nesbatsarmayebebedehialtmen_chart.Series(0).Appearance.ShowLabels = True
            nesbatsarmayebebedehialtmen_chart.Series(0).Appearance.LabelAppearance.Visible = True

            ' Uses the same threshold as the other page: fewer than 6 bound items give 15 percent
            ' bars, otherwise 0.
            If nesbatsarmayebebedehialtmen_chart.Series(0).Items.Count < 6 Then
                nesbatsarmayebebedehialtmen_chart.Series(0).Appearance.BarWidthPercent = 15
            Else
                nesbatsarmayebebedehialtmen_chart.Series(0).Appearance.BarWidthPercent = 0
            End If

            chart_line_setting(nesbatsarmayebebedehialtmen_chart)

            nesbatsarmayebebedehialtmen_chart.Update()

        Catch ex As Exception
            ' Closes the shared connection in case the failure came after Open, so later fetches
            ' can open it again.
            con.Close()
            Telerik.WinControls.RadMessageBox.Show(Me, "خطایی رخ داده لطفا دوباره امتحان کنید", "خطا", MessageBoxButtons.OK, Telerik.WinControls.RadMessageIcon.Error)
            Logwrite("err: Please See fetch_nesbat_nesbatsarmayebebedehialtmen Sub")
        End Try


    End Sub

    Private Sub nesbatsarmayebebedehialtmen_btn_color_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles nesbatsarmayebebedehialtmen_btn_color.Click
        chart_color(nesbatsarmayebebedehialtmen_chart)
    End Sub

    Private Sub nesbatsarmayebebedehialtmen_btn_pie_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles nesbatsarmayebebedehialtmen_btn_pie.Click
        chart_type_pie(nesbatsarmayebebedehialtmen_chart)
    End Sub

    Private Sub nesbatsarmayebebedehialtmen_btn_line_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles nesbatsarmayebebedehialtmen_btn_line.Click
        chart_type_line(nesbatsarmayebebedehialtmen_chart)
    End Sub

    Private Sub nesbatsarmayebebedehialtmen_btn_bar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles nesbatsarmayebebedehialtmen_btn_bar.Click
        chart_type_bar(nesbatsarmayebebedehialtmen_chart)
    End Sub

    Private Sub nesbatsarmayebebedehialtmen_comp_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As Telerik.WinControls.UI.Data.PositionChangedEventArgs) Handles nesbatsarmayebebedehialtmen_comp.SelectedIndexChanged
        ' The caption literal has to match this page's tab text exactly, or changing the company
        ' never refreshes the page.
        If pages.SelectedPage.Text = "نسبت سرمایه به بدهی (شاخص ورشکستگی آلتمن)" Then
            fetch_nesbat_nesbatsarmayebebedehialtmen()
        End If
    End Sub

    Private Sub nesbatsarmayebebedehialtmen_btn_chart_exp_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles nesbatsarmayebebedehialtmen_btn_chart_exp.Click
        export_chart(nesbatsarmayebebedehialtmen_chart)
    End Sub

    ''' <summary>
    ''' Formats and exports nesbatsarmayebebedehialtmen_grid on a worker thread through the same
    ''' shared ExportParamObj. Failures are only logged.
    ''' </summary>
    Private Sub nesbatsarmayebebedehialtmen_btn_excel_exp_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles nesbatsarmayebebedehialtmen_btn_excel_exp.Click
        Try
            Dim saveDialog As New SaveFileDialog()
            saveDialog.Filter = "Excel (*.xls)|*.xls"
            If saveDialog.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then

                export_progress.Text = "Exporting to Excel..."

                export_progress.Value1 = 0
                export_progress.Visible = True

                nesbatsarmayebebedehialtmen_grid.Font = New Font("B Nazanin", 12, FontStyle.Regular)

                For j As Integer = 0 To nesbatsarmayebebedehialtmen_grid.Columns.Count - 1
                    nesbatsarmayebebedehialtmen_grid.MasterTemplate.Columns(j).TextAlignment = ContentAlignment.MiddleRight
                Next


                Dim exportThread As New System.Threading.Thread(AddressOf RunExportToExcelML)

                ExportParamObj.path = saveDialog.FileName 'path
                ExportParamObj.title = "نسبت سرمایه به بدهی (شاخص ورشکستگی آلتمن) " + nesbatsarmayebebedehialtmen_comp.Text 'title
                ExportParamObj.grid = nesbatsarmayebebedehialtmen_grid 'grid
                ExportParamObj.progress = export_progress 'export progress

                exportThread.Start(ExportParamObj)
            End If

        Catch ex As Exception
            Logwrite("err: Please See nesbatsarmayebebedehialtmen_btn_excel_exp_Click Sub")
        End Try
    End Sub

    Private Sub nesbatsarmayebebedehialtmen_lb_formula_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles nesbatsarmayebebedehialtmen_lb_formula.Click
        ' Uses this page's control-name prefix as the Get_formula key.
        Get_formula("nesbatsarmayebebedehialtmen")
    End Sub

    Private Sub nesbatsarmayebebedehialtmen_btn_align_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles nesbatsarmayebebedehialtmen_btn_align.Click
        ' Flips the axis direction of this page's chart through the shared RTL_LTR_Axis helper.
        RTL_LTR_Axis(nesbatsarmayebebedehialtmen_chart)
    End Sub
End Class
