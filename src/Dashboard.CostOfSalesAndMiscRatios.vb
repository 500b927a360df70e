' Loads single ratio columns from the nesbat_mali table for the current Company_ID and shows each
' one in a grid and a chart. It also wires each tab's buttons to shared chart, formula and export
' helpers. Each fetch_nesbat_ method builds an OR filter of positional placeholders from the
' periods tagged in row 0 of nesbathagrid, fills a DataSet through the shared con connection and
' strSql field, then binds the TransposeTBL result to the grid and a descending DataView to the
' chart. A company combo change re-runs a fetch only when that tab is the selected page. Excel
' export handlers fill the shared ExportParamObj and hand it to RunExportToExcelML on a new
' thread, with export_progress as the progress display.
Imports System.Threading
Imports Telerik.WinControls.UI
Imports Telerik.Charting
Imports System.Data.OleDb
Imports System.Management
Imports Telerik.WinControls.Export
Imports System.Drawing.Printing
Imports System.Drawing.Text

Partial Public Class Dashboard
    Inherits RadForm

    ''' <summary>
    ''' Works only after the user confirms a file in the dialog; cancelling leaves the grid and
    ''' progress bar untouched. The grid font and the right alignment of every column are set on the
    ''' live grid before the worker starts, so they stay changed on screen after the export.
    ''' </summary>
    Private Sub sumaltmen_btn_excel_exp_Click(sender As Object, e As EventArgs) Handles sumaltmen_btn_excel_exp.Click
        Try
            Dim s As Integer
            Dim saveDialog As New SaveFileDialog
            saveDialog.Filter = "Excel (*.xls)|*.xls"
            Dim exportThread As Threading.Thread
            If saveDialog.ShowDialog(Me) = DialogResult.OK Then
                export_progress.Text = "Exporting to Excel..."
                export_progress.Value1 = 0
                export_progress.Visible = True
                sumaltmen_grid.Font = New Font("B Nazanin", 12, FontStyle.Regular)
                For s = 0 To sumaltmen_grid.Columns.Count - 1
                    sumaltmen_grid.MasterTemplate.Columns(s).TextAlignment = ContentAlignment.MiddleRight
                Next
                ' The thread is created here but started only once ExportParamObj holds path,
                ' title, grid and progress; RunExportToExcelML receives that object as its start
                ' argument.
                exportThread = New Threading.Thread(AddressOf RunExportToExcelML)
                ' ExportParamObj is a form-level field that every Excel export handler in this
                ' file fills, so each export overwrites the previous path, title, grid and
                ' progress values.
                ExportParamObj.path = saveDialog.FileName
                ExportParamObj.title = "جمع شاخص ورشکستگی آلتمن " & sumaltmen_comp.Text
                ExportParamObj.grid = sumaltmen_grid
                ExportParamObj.progress = export_progress
                exportThread.Start(ExportParamObj)
            End If
        Catch
            ' Any failure while preparing or starting the export is only logged; unlike the fetch
            ' methods, no message box is shown.
            Logwrite("err: Please See sumaltmen_btn_excel_exp_Click Sub")
        End Try
    End Sub

    Private Sub sumaltmen_lb_formula_Click(sender As Object, e As EventArgs) Handles sumaltmen_lb_formula.Click
        ' Passes this tab's prefix string to Get_formula; each formula handler in this file passes
        ' its own prefix the same way.
        Get_formula("sumaltmen")
    End Sub

    Private Sub sumaltmen_btn_align_Click(sender As Object, e As EventArgs) Handles sumaltmen_btn_align.Click
        ' Hands the chart to RTL_LTR_Axis; this handler changes nothing else.
        RTL_LTR_Axis(sumaltmen_chart)
    End Sub

    ''' <summary>
    ''' Fills gheymattamamshodebeforosh_grid and gheymattamamshodebeforosh_chart with
    ''' motefareghe_gheymattamamshode_be_forosoh per financial_period for Company_ID. The periods
    ''' come from nesbathagrid row 0: each column whose cell Tag is True contributes its cell Value.
    ''' With no tagged column, every period of the company is loaded.
    ''' </summary>
    Private Sub fetch_nesbat_gheymattamamshodebeforosh()
        Dim DS As New DataSet
        Dim da As New OleDbDataAdapter
        Try
            Dim i As Integer
            ' Starts as Nothing; VB string equality treats Nothing and the empty string alike, so
            ' the = Nothing checks below mean no placeholder has been appended yet.
            Dim periodFilter As String = Nothing
            Dim periods As New List(Of Object)
            For i = 0 To nesbathagrid.Columns.Count - 1
                If (nesbathagrid.Rows(0).Cells(i).Tag = True) Then
                    ' Worked example: tagging two columns yields " financial_period=? OR
                    ' financial_period=?", and periods holds their two values in column order.
                    If Not periodFilter = Nothing Then
                        periodFilter = periodFilter & " OR financial_period=?"
                    Else
                        periodFilter = periodFilter & " financial_period=?"
                    End If
                    periods.Add(nesbathagrid.Rows(0).Cells(i).Value)
                End If
            Next
            ' With that two-period filter, the query ends in "AND ( financial_period=? OR
            ' financial_period=? ) order by financial_period"; with nothing tagged, the period
            ' clause is dropped entirely.
            If periodFilter = Nothing Then
                strSql = "SELECT financial_period,motefareghe_gheymattamamshode_be_forosoh FROM nesbat_mali WHERE company_id=" & Company_ID.ToString & " order by financial_period"
            Else
                strSql = "SELECT financial_period,motefareghe_gheymattamamshode_be_forosoh FROM nesbat_mali WHERE company_id=" & Company_ID.ToString & " AND (" & periodFilter & " ) order by financial_period"
            End If
            ' con and strSql are shared form fields. The connection is opened just before the
            ' adapter is built and closed right after Fill, so it is not held open during the grid
            ' and chart work.
            con.Open()
            da = New OleDbDataAdapter(strSql, con)
            For Each period As Object In periods
                ' OLE DB binds ? placeholders by position, not by name. Parameters must therefore
                ' be added in the same order as the placeholders were appended, which is why
                ' periods and periodFilter are built in the same loop.
                da.SelectCommand.Parameters.AddWithValue("?", Convert.ToString(period))
            Next
            DS.Clear()
            da.Fill(DS, "gheymattamamshodebeforosh")
            con.Close()
            ' The grid shows the table returned by TransposeTBL, while the chart binds to the
            ' untransposed DS.Tables(0), so both views read the same query rows in different
            ' shapes.
            Dim transposedTable As DataTable = TransposeTBL(DS.Tables(0))
            gheymattamamshodebeforosh_grid.DataSource = transposedTable
            ' Every column gets MinWidth 150, and column 0 is then raised to 220. Each header is
            ' copied from row 0 of the bound grid, so an empty grid makes Rows(0) throw and
            ' control falls to the Catch.
            For i = 0 To gheymattamamshodebeforosh_grid.Columns.Count - 1
                gheymattamamshodebeforosh_grid.Columns(i).MinWidth = 150

                If i = 0 Then
                    gheymattamamshodebeforosh_grid.Columns(i).MinWidth = 220
                End If

                gheymattamamshodebeforosh_grid.Columns(i).HeaderText = gheymattamamshodebeforosh_grid.Rows(0).Cells(i).Value.ToString
            Next
            ' Clears the earlier binding before the new DataView is attached, since the chart is
            ' re-bound on every fetch.
            gheymattamamshodebeforosh_chart.DataSource = Nothing
            gheymattamamshodebeforosh_chart.Series.ClearDataBoundState()
            Dim viewnamodar As New DataView(DS.Tables(0))
            ' The SQL returns periods in ascending order, while this view sorts them descending,
            ' so the chart shows categories in the reverse of the query order.
            viewnamodar.Sort = "financial_period DESC"
            gheymattamamshodebeforosh_chart.ChartTitle.TextBlock.Text = "قیمت تمام شده به فروش " & gheymattamamshodebeforosh_comp.Text
            gheymattamamshodebeforosh_chart.DataManager.DataSource = viewnamodar
            gheymattamamshodebeforosh_chart.DataManager.LabelsColumn = "financial_period"
            ' Series(0) must already exist on the chart; otherwise this throws into the Catch.
            gheymattamamshodebeforosh_chart.Series(0).Name = "motefareghe_gheymattamamshode_be_forosoh"
            gheymattamamshodebeforosh_chart.PlotArea.XAxis.DataLabelsColumn = "financial_period"
            ' The labels are rotated to 300 and the 20 percent bottom and left margins are
            ' applied. The primary Y axis is hidden and YAxis2 is shown in its place.
            gheymattamamshodebeforosh_chart.PlotArea.XAxis.Appearance.LabelAppearance.RotationAngle = 300
            gheymattamamshodebeforosh_chart.PlotArea.YAxis.Visible = Telerik.Charting.Styles.ChartAxisVisibility.[False]
            gheymattamamshodebeforosh_chart.PlotArea.YAxis2.Visible = Telerik.Charting.Styles.ChartAxisVisibility.[True]
            gheymattamamshodebeforosh_chart.PlotArea.Appearance.Dimensions.Margins.Bottom = Telerik.Charting.Styles.Unit.Percentage(20)
            gheymattamamshodebeforosh_chart.PlotArea.Appearance.Dimensions.Margins.Left = Telerik.Charting.Styles.Unit.Percentage(20)
            ' Label visibility and bar width are set after DataBind, so Items.Count below reflects
            ' the rows just bound.
            gheymattamamshodebeforosh_chart.DataBind()
            gheymattamamshodebeforosh_chart.Series(0).Appearance.ShowLabels = True
            gheymattamamshodebeforosh_chart.Series(0).Appearance.LabelAppearance.Visible = True
            ' Example: four periods give 4 items, under 6, so the bars get BarWidthPercent 15; six
            ' or more periods set it to 0.
            If gheymattamamshodebeforosh_chart.Series(0).Items.Count < 6 Then
                gheymattamamshodebeforosh_chart.Series(0).Appearance.BarWidthPercent = 15
            Else
                gheymattamamshodebeforosh_chart.Series(0).Appearance.BarWidthPercent = 0
            End If
            ' chart_line_setting receives the fully bound chart, and Update then redraws it.
            chart_line_setting(gheymattamamshodebeforosh_chart)
            gheymattamamshodebeforosh_chart.Update()
        Catch
            ' Covers failures between Open and the normal Close. OleDbConnection.Close does not
            ' throw on an already closed connection, so this line also serves failures raised
            ' before Open.
            con.Close()
            Telerik.WinControls.RadMessageBox.Show(Me, "خطایی رخ داده لطفا دوباره امتحان کنید", "خطا", MessageBoxButtons.OK, Telerik.WinControls.RadMessageIcon.[Error])
            Logwrite("err: Please See fetch_nesbat_gheymattamamshodebeforosh Sub")
        End Try
    End Sub

    ''' <summary>
    ''' The color, pie, line and bar buttons each pass this tab's chart to a shared helper and do
    ''' nothing else.
    ''' </summary>
    Private Sub gheymattamamshodebeforosh_btn_color_Click(sender As Object, e As EventArgs) Handles gheymattamamshodebeforosh_btn_color.Click
        chart_color(gheymattamamshodebeforosh_chart)
    End Sub

    Private Sub gheymattamamshodebeforosh_btn_pie_Click(sender As Object, e As EventArgs) Handles gheymattamamshodebeforosh_btn_pie.Click
        chart_type_pie(gheymattamamshodebeforosh_chart)
    End Sub

    Private Sub gheymattamamshodebeforosh_btn_line_Click(sender As Object, e As EventArgs) Handles gheymattamamshodebeforosh_btn_line.Click
        chart_type_line(gheymattamamshodebeforosh_chart)
    End Sub

    Private Sub gheymattamamshodebeforosh_btn_bar_Click(sender As Object, e As EventArgs) Handles gheymattamamshodebeforosh_btn_bar.Click
        chart_type_bar(gheymattamamshodebeforosh_chart)
    End Sub

    Private Sub gheymattamamshodebeforosh_comp_SelectedIndexChanged(sender As Object, e As Telerik.WinControls.UI.Data.PositionChangedEventArgs) Handles gheymattamamshodebeforosh_comp.SelectedIndexChanged
        ' Re-fetches only when the selected page's text equals this literal, so changing the
        ' company while another page is shown runs no query; the literal must stay identical to
        ' the page text.
        If pages.SelectedPage.Text = "قیمت تمام شده به فروش" Then
            fetch_nesbat_gheymattamamshodebeforosh()
        End If
    End Sub

    Private Sub gheymattamamshodebeforosh_btn_chart_exp_Click(sender As Object, e As EventArgs) Handles gheymattamamshodebeforosh_btn_chart_exp.Click
        ' Chart export is left entirely to export_chart, with this tab's chart.
        export_chart(gheymattamamshodebeforosh_chart)
    End Sub

    ''' <summary>
    ''' Same flow as the sumaltmen export. After the dialog is confirmed, this tab's grid is
    ''' restyled, ExportParamObj is refilled with that grid and a title built from the same text the
    ''' chart title uses, and a new thread runs RunExportToExcelML.
    ''' </summary>
    Private Sub gheymattamamshodebeforosh_btn_excel_exp_Click(sender As Object, e As EventArgs) Handles gheymattamamshodebeforosh_btn_excel_exp.Click
        Try
            Dim s As Integer
            Dim saveDialog As New SaveFileDialog
            saveDialog.Filter = "Excel (*.xls)|*.xls"
            Dim exportThread As Threading.Thread
            If saveDialog.ShowDialog(Me) = DialogResult.OK Then
                export_progress.Text = "Exporting to Excel..."
                export_progress.Value1 = 0
                export_progress.Visible = True
                gheymattamamshodebeforosh_grid.Font = New Font("B Nazanin", 12, FontStyle.Regular)
                For s = 0 To gheymattamamshodebeforosh_grid.Columns.Count - 1
                    gheymattamamshodebeforosh_grid.MasterTemplate.Columns(s).TextAlignment = ContentAlignment.MiddleRight
                Next
                exportThread = New Threading.Thread(AddressOf RunExportToExcelML)
                ExportParamObj.path = saveDialog.FileName
                ExportParamObj.title = "قیمت تمام شده به فروش " & gheymattamamshodebeforosh_comp.Text
                ExportParamObj.grid = gheymattamamshodebeforosh_grid
                ExportParamObj.progress = export_progress
                exportThread.Start(ExportParamObj)
            End If
        Catch
            ' Failures here are only logged, with this handler's name.
            Logwrite("err: Please See gheymattamamshodebeforosh_btn_excel_exp_Click Sub")
        End Try
    End Sub

    Private Sub gheymattamamshodebeforosh_lb_formula_Click(sender As Object, e As EventArgs) Handles gheymattamamshodebeforosh_lb_formula.Click
        ' Prefix string for this tab's formula lookup.
        Get_formula("gheymattamamshodebeforosh")
    End Sub

    Private Sub gheymattamamshodebeforosh_btn_align_Click(sender As Object, e As EventArgs) Handles gheymattamamshodebeforosh_btn_align.Click
        RTL_LTR_Axis(gheymattamamshodebeforosh_chart)
    End Sub

    ''' <summary>
    ''' Same steps as fetch_nesbat_gheymattamamshodebeforosh, but it reads
    ''' motefareghe_sarmayedargardesh into the sarmayedargardeshmo grid and chart. It uses the same
    ''' nesbathagrid row 0 tags, so both tabs show the same period set.
    ''' </summary>
    Private Sub fetch_nesbat_sarmayedargardeshmo()
        Dim DS As New DataSet
        Dim da As New OleDbDataAdapter
        Try
            Dim i As Integer
            Dim periodFilter As String = Nothing
            Dim periods As New List(Of Object)
            For i = 0 To nesbathagrid.Columns.Count - 1
                If (nesbathagrid.Rows(0).Cells(i).Tag = True) Then
                    If Not periodFilter = Nothing Then
                        periodFilter = periodFilter & " OR financial_period=?"
                    Else
                        periodFilter = periodFilter & " financial_period=?"
                    End If
                    periods.Add(nesbathagrid.Rows(0).Cells(i).Value)
                End If
            Next
            ' When periods were tagged, each ? in the filter receives one value below, in the
            ' order the values were collected.
            If periodFilter = Nothing Then
                strSql = "SELECT financial_period,motefareghe_sarmayedargardesh FROM nesbat_mali WHERE company_id=" & Company_ID.ToString & " order by financial_period"
            Else
                strSql = "SELECT financial_period,motefareghe_sarmayedargardesh FROM nesbat_mali WHERE company_id=" & Company_ID.ToString & " AND (" & periodFilter & " ) order by financial_period"
            End If
            con.Open()
            da = New OleDbDataAdapter(strSql, con)
            For Each period As Object In periods
                ' Each period value is bound as a string through Convert.ToString, whatever type
                ' the nesbathagrid cell holds.
                da.SelectCommand.Parameters.AddWithValue("?", Convert.ToString(period))
            Next
            DS.Clear()
            da.Fill(DS, "sarmayedargardeshmo")
            con.Close()
            ' Example: three selected periods give three rows in DS.Tables(0). The grid binds the
            ' TransposeTBL result and the chart binds the original table.
            Dim transposedTable As DataTable = TransposeTBL(DS.Tables(0))
            sarmayedargardeshmo_grid.DataSource = transposedTable
            For i = 0 To sarmayedargardeshmo_grid.Columns.Count - 1
                sarmayedargardeshmo_grid.Columns(i).MinWidth = 150

                If i = 0 Then
                    sarmayedargardeshmo_grid.Columns(i).MinWidth = 220
                End If

                ' Header text comes from the bound grid's first row, so the grid needs at least
                ' one row or this throws into the Catch.
                sarmayedargardeshmo_grid.Columns(i).HeaderText = sarmayedargardeshmo_grid.Rows(0).Cells(i).Value.ToString
            Next
            sarmayedargardeshmo_chart.DataSource = Nothing
            sarmayedargardeshmo_chart.Series.ClearDataBoundState()
            Dim viewnamodar As New DataView(DS.Tables(0))
            ' The chart reads a DESC view of the same table, which reverses the ascending SQL
            ' order.
            viewnamodar.Sort = "financial_period DESC"
            sarmayedargardeshmo_chart.ChartTitle.TextBlock.Text = "سرمایه در گردش نسبت های متفرقه" & " " & sarmayedargardeshmo_comp.Text
            sarmayedargardeshmo_chart.DataManager.DataSource = viewnamodar
            sarmayedargardeshmo_chart.DataManager.LabelsColumn = "financial_period"
            sarmayedargardeshmo_chart.Series(0).Name = "motefareghe_sarmayedargardesh"
            sarmayedargardeshmo_chart.PlotArea.XAxis.DataLabelsColumn = "financial_period"
            sarmayedargardeshmo_chart.PlotArea.XAxis.Appearance.LabelAppearance.RotationAngle = 300
            sarmayedargardeshmo_chart.PlotArea.YAxis.Visible = Telerik.Charting.Styles.ChartAxisVisibility.[False]
            sarmayedargardeshmo_chart.PlotArea.YAxis2.Visible = Telerik.Charting.Styles.ChartAxisVisibility.[True]
            sarmayedargardeshmo_chart.PlotArea.Appearance.Dimensions.Margins.Bottom = Telerik.Charting.Styles.Unit.Percentage(20)
            sarmayedargardeshmo_chart.PlotArea.Appearance.Dimensions.Margins.Left = Telerik.Charting.Styles.Unit.Percentage(20)
            ' Binding must come before the label and width settings below, because Items.Count is
            ' read from the bound series.
            sarmayedargardeshmo_chart.DataBind()
            sarmayedargardeshmo_chart.Series(0).Appearance.ShowLabels = True
            sarmayedargardeshmo_chart.Series(0).Appearance.LabelAppearance.Visible = True
            ' Fewer than 6 bound periods gives bars a width of 15 percent; 6 or more gives 0.
            If sarmayedargardeshmo_chart.Series(0).Items.Count < 6 Then
                sarmayedargardeshmo_chart.Series(0).Appearance.BarWidthPercent = 15
            Else
                sarmayedargardeshmo_chart.Series(0).Appearance.BarWidthPercent = 0
            End If
            chart_line_setting(sarmayedargardeshmo_chart)
            sarmayedargardeshmo_chart.Update()
        Catch
            ' Any failure in the query, binding or chart setup ends here: the connection is
            ' closed, the user gets an error box, and a log line names this method.
            con.Close()
            Telerik.WinControls.RadMessageBox.Show(Me, "خطایی رخ داده لطفا دوباره امتحان کنید", "خطا", MessageBoxButtons.OK, Telerik.WinControls.RadMessageIcon.[Error])
            Logwrite("err: Please See fetch_nesbat_sarmayedargardeshmo Sub")
        End Try
    End Sub

    Private Sub sarmayedargardeshmo_btn_color_Click(sender As Object, e As EventArgs) Handles sarmayedargardeshmo_btn_color.Click
        chart_color(sarmayedargardeshmo_chart)
    End Sub

    Private Sub sarmayedargardeshmo_btn_pie_Click(sender As Object, e As EventArgs) Handles sarmayedargardeshmo_btn_pie.Click
        chart_type_pie(sarmayedargardeshmo_chart)
    End Sub

    Private Sub sarmayedargardeshmo_btn_line_Click(sender As Object, e As EventArgs) Handles sarmayedargardeshmo_btn_line.Click
        chart_type_line(sarmayedargardeshmo_chart)
    End Sub

    Private Sub sarmayedargardeshmo_btn_bar_Click(sender As Object, e As EventArgs) Handles sarmayedargardeshmo_btn_bar.Click
        chart_type_bar(sarmayedargardeshmo_chart)
    End Sub

    Private Sub sarmayedargardeshmo_comp_SelectedIndexChanged(sender As Object, e As Telerik.WinControls.UI.Data.PositionChangedEventArgs) Handles sarmayedargardeshmo_comp.SelectedIndexChanged
        ' The page text must match this literal exactly, or company changes on this tab never
        ' reload the data.
        If pages.SelectedPage.Text = "سرمایه در گردش نسبت های متفرقه" Then
            fetch_nesbat_sarmayedargardeshmo()
        End If
    End Sub

    Private Sub sarmayedargardeshmo_btn_chart_exp_Click(sender As Object, e As EventArgs) Handles sarmayedargardeshmo_btn_chart_exp.Click
        export_chart(sarmayedargardeshmo_chart)
    End Sub

    ''' <summary>
    ''' Same export flow as the other tabs; this handler overwrites ExportParamObj with the
    ''' sarmayedargardeshmo grid and its title.
    ''' </summary>
    Private Sub sarmayedargardeshmo_btn_excel_exp_Click(sender As Object, e As EventArgs) Handles sarmayedargardeshmo_btn_excel_exp.Click
        Try
            Dim s As Integer
            Dim saveDialog As New SaveFileDialog
            saveDialog.Filter = "Excel (*.xls)|*.xls"
            Dim exportThread As Threading.Thread
            If saveDialog.ShowDialog(Me) = DialogResult.OK Then
                export_progress.Text = "Exporting to Excel..."
                export_progress.Value1 = 0
                export_progress.Visible = True
                sarmayedargardeshmo_grid.Font = New Font("B Nazanin", 12, FontStyle.Regular)
                For s = 0 To sarmayedargardeshmo_grid.Columns.Count - 1
                    sarmayedargardeshmo_grid.MasterTemplate.Columns(s).TextAlignment = ContentAlignment.MiddleRight
                Next
                exportThread = New Threading.Thread(AddressOf RunExportToExcelML)
                ExportParamObj.path = saveDialog.FileName
                ExportParamObj.title = "سرمایه در گردش نسبت های متفرقه" & " " & sarmayedargardeshmo_comp.Text
                ExportParamObj.grid = sarmayedargardeshmo_grid
                ExportParamObj.progress = export_progress
                ' export_progress is passed through ExportParamObj so the worker thread can report
                ' progress on the shared progress control.
                exportThread.Start(ExportParamObj)
            End If
        Catch
            Logwrite("err: Please See sarmayedargardeshmo_btn_excel_exp_Click Sub")
        End Try
    End Sub

    Private Sub sarmayedargardeshmo_lb_formula_Click(sender As Object, e As EventArgs) Handles sarmayedargardeshmo_lb_formula.Click
        ' Prefix string for this tab's formula lookup.
        Get_formula("sarmayedargardeshmo")
    End Sub

    Private Sub sarmayedargardeshmo_btn_align_Click(sender As Object, e As EventArgs) Handles sarmayedargardeshmo_btn_align.Click
        RTL_LTR_Axis(sarmayedargardeshmo_chart)
    End Sub

    ''' <summary>
    ''' Third fetch with the same shape. It reads motefareghe_bazdehsarmayegozari for Company_ID and
    ''' the tagged periods into the bazdehsarmayegozarimo grid and chart.
    ''' </summary>
    Private Sub fetch_nesbat_bazdehsarmayegozarimo()
        Dim DS As New DataSet
        Dim da As New OleDbDataAdapter
        Try
            Dim i As Integer
            Dim periodFilter As String = Nothing
            Dim periods As New List(Of Object)
            For i = 0 To nesbathagrid.Columns.Count - 1
                If (nesbathagrid.Rows(0).Cells(i).Tag = True) Then
                    If Not periodFilter = Nothing Then
                        periodFilter = periodFilter & " OR financial_period=?"
                    Else
                        periodFilter = periodFilter & " financial_period=?"
                    End If
                    periods.Add(nesbathagrid.Rows(0).Cells(i).Value)
                End If
            Next
            ' Nothing here also covers the case where nesbathagrid has no columns, since the loop
            ' then appends nothing.
            If periodFilter = Nothing Then
                strSql = "SELECT financial_period,motefareghe_bazdehsarmayegozari FROM nesbat_mali WHERE company_id=" & Company_ID.ToString & " order by financial_period"
            Else
                strSql = "SELECT financial_period,motefareghe_bazdehsarmayegozari FROM nesbat_mali WHERE company_id=" & Company_ID.ToString & " AND (" & periodFilter & " ) order by financial_period"
            End If
            con.Open()
            da = New OleDbDataAdapter(strSql, con)
            For Each period As Object In periods
                da.SelectCommand.Parameters.AddWithValue("?", Convert.ToString(period))
            Next
            DS.Clear()
            ' The table name given to Fill only labels the DataSet table; the code below always
            ' reads DS.Tables(0).
            da.Fill(DS, "bazdehsarmayegozarimo")
            con.Close()
            Dim transposedTable As DataTable = TransposeTBL(DS.Tables(0))
            bazdehsarmayegozarimo_grid.DataSource = transposedTable
            For i = 0 To bazdehsarmayegozarimo_grid.Columns.Count - 1
                bazdehsarmayegozarimo_grid.Columns(i).MinWidth = 150

                If i = 0 Then
                    bazdehsarmayegozarimo_grid.Columns(i).MinWidth = 220
                End If

                ' Headers are taken from the first grid row after the MinWidth settings, in the
                ' same order as the other fetch methods.
                bazdehsarmayegozarimo_grid.Columns(i).HeaderText = bazdehsarmayegozarimo_grid.Rows(0).Cells(i).Value.ToString
            Next
            bazdehsarmayegozarimo_chart.DataSource = Nothing
            bazdehsarmayegozarimo_chart.Series.ClearDataBoundState()
            Dim viewnamodar As New DataView(DS.Tables(0))
            viewnamodar.Sort = "financial_period DESC"
            ' The chart title joins the fixed text and the company combo text with a single space,
            ' matching the other two fetch methods.
            bazdehsarmayegozarimo_chart.ChartTitle.TextBlock.Text = "بازده سرمایه گذاری نسبت های متفرقه" & " " & bazdehsarmayegozarimo_comp.Text
            bazdehsarmayegozarimo_chart.DataManager.DataSource = viewnamodar
            bazdehsarmayegozarimo_chart.DataManager.LabelsColumn = "financial_period"
            bazdehsarmayegozarimo_chart.Series(0).Name = "motefareghe_bazdehsarmayegozari"
            bazdehsarmayegozarimo_chart.PlotArea.XAxis.DataLabelsColumn = "financial_period"
            bazdehsarmayegozarimo_chart.PlotArea.XAxis.Appearance.LabelAppearance.RotationAngle = 300
            bazdehsarmayegozarimo_chart.PlotArea.YAxis.Visible = Telerik.Charting.Styles.ChartAxisVisibility.[False]
            bazdehsarmayegozarimo_chart.PlotArea.YAxis2.Visible = Telerik.Charting.Styles.ChartAxisVisibility.[True]
            bazdehsarmayegozarimo_chart.PlotArea.Appearance.Dimensions.Margins.Bottom = Telerik.Charting.Styles.Unit.Percentage(20)
            bazdehsarmayegozarimo_chart.PlotArea.Appearance.Dimensions.Margins.Left = Telerik.Charting.Styles.Unit.Percentage(20)
            bazdehsarmayegozarimo_chart.DataBind()
            bazdehsarmayegozarimo_chart.Series(0).Appearance.ShowLabels = True
            bazdehsarmayegozarimo_chart.Series(0).Appearance.LabelAppearance.Visible = True
            ' Item count after DataBind chooses between bar width 15 and 0, with 6 items as the
            ' cut-off.
            If bazdehsarmayegozarimo_chart.Series(0).Items.Count < 6 Then
                bazdehsarmayegozarimo_chart.Series(0).Appearance.BarWidthPercent = 15
            Else
                bazdehsarmayegozarimo_chart.Series(0).Appearance.BarWidthPercent = 0
            End If
            chart_line_setting(bazdehsarmayegozarimo_chart)
            bazdehsarmayegozarimo_chart.Update()
        Catch
            ' Reached on any failure. The connection is closed so the next fetch can open it
            ' again, then an error box is shown and the method name is logged.
            con.Close()
            Telerik.WinControls.RadMessageBox.Show(Me, "خطایی رخ داده لطفا دوباره امتحان کنید", "خطا", MessageBoxButtons.OK, Telerik.WinControls.RadMessageIcon.[Error])
            Logwrite("err: Please See fetch_nesbat_bazdehsarmayegozarimo Sub")
        End Try
    End Sub

    Private Sub bazdehsarmayegozarimo_btn_color_Click(sender As Object, e As EventArgs) Handles bazdehsarmayegozarimo_btn_color.Click
        ' Passes this chart to chart_color; no other state changes here.
        chart_color(bazdehsarmayegozarimo_chart)
    End Sub
End Class
