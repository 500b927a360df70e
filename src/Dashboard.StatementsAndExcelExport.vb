' Builds the financial statement grids on the dashboard and exports any of them to an Excel XML
' file on a worker thread. The balance sheet grid and the income statement grid each have a
' CellFormatting handler that styles fixed row positions. Fetch_soodozian queries the income
' statement figures, transposes them and binds them to a grid. Each export button shows a save
' dialog, shows the progress bar, right-aligns the grid columns, fills the shared ExportParamObj
' field and starts RunExportToExcelML. During the export, the exporter's events add a title row
' and report progress, which is passed back to the UI thread; afterwards the columns are set to
' MiddleLeft and the progress bar is hidden.
Imports Telerik.WinControls.UI
Imports Telerik.WinControls.UI.Export
Imports Telerik.WinControls
Imports Telerik.WinControls.Data
Imports Telerik.WinControls.Themes
Imports System.Threading
Imports System.Data.OleDb
Imports System.Drawing.Drawing2D


Partial Public Class Dashboard
    Inherits Telerik.WinControls.UI.RadForm

    ''' <summary>
    ''' Telerik reuses cell elements while scrolling, so every call first sets the color back to
    ''' transparent, the text to black and removes the local font before applying row-specific
    ''' styling. Without that reset, a recycled element would carry a highlight onto an unrelated
    ''' row. Any exception is swallowed, and only error flag 1 is set.
    ''' </summary>
    Private Sub taraznamegrid_CellFormatting(ByVal sender As Object, ByVal e As CellFormattingEventArgs) Handles taraznamegrid.CellFormatting
        Try

            ' Flag 1 switches balance sheet styling on or off. When it is False, the handler
            ' leaves the element exactly as it received it.
            If UI_GridFormatting_active(1) = True Then
                ' A Static local inside an instance method is created on the first call and then
                ' kept for this form instance, so one bold Font serves every cell instead of one
                ' Font per formatting call.
                Static BoldFont As New Font("B Nazanin", 12, FontStyle.Bold)

                'bool property to do custom drawing for current cell
                e.CellElement.DrawFill = True
                'no need to create NEW brush everything upadate if neccesary  just set the properties of your backbrush and set alpha of backcolor lower than 255
                e.CellElement.BackColor = Color.Transparent
                e.CellElement.ForeColor = Color.Black
                ' Clearing only the local font value lets non-bold rows fall back to the theme
                ' font after an earlier call made the element bold.
                e.CellElement.ResetValue(LightVisualElement.FontProperty, ValueResetFlags.Local)
                Dim accentFore = Color.MediumBlue
                Dim accentBack = Color.AliceBlue
                Dim headingBack = Color.YellowGreen
                Dim totalBack = Color.LavenderBlush
                Dim totalFore = Color.DarkRed
                Dim sectionBack = Color.LightCyan
                Dim sectionFore = Color.DarkMagenta
                ' Styling is keyed to absolute grid row positions. Adding or removing rows in the
                ' bound data shifts every highlight. For example, row 11 gets an AliceBlue
                ' background with MediumBlue text, and any row not listed keeps the transparent
                ' and black reset values.
                Select Case e.CellElement.RowIndex
                    Case 0 ' عنوان اصلی
                        e.CellElement.BackColor = headingBack
                        e.CellElement.Font = BoldFont
                    Case 1 ' عنوان فرعی
                        e.CellElement.Font = BoldFont
                    Case 11 '  جمع جاری دارایی ها
                        e.CellElement.BackColor = accentBack
                        e.CellElement.ForeColor = accentFore
                    Case 12 '  جمع دارایی ها
                        e.CellElement.Font = BoldFont
                    Case 19 '  جمع جاری بدهی ها
                        e.CellElement.BackColor = accentBack
                        e.CellElement.ForeColor = accentFore
                    Case 20 '  جمع بدهی ها
                        e.CellElement.Font = BoldFont
                    Case 31 '  جمع حق صاحبان سهام
                        e.CellElement.BackColor = totalBack
                        e.CellElement.ForeColor = totalFore
                    Case 32 '  جمع حق صاحبان سهام و بدهی ها
                        e.CellElement.Font = BoldFont
                    Case 36 '  جمع حق صاحبان سهام
                        e.CellElement.BackColor = totalBack
                        e.CellElement.ForeColor = totalFore
                    Case 37 '  سرمایه
                        e.CellElement.BackColor = sectionBack
                        e.CellElement.ForeColor = sectionFore
                    Case 38 '  سرمایه
                        e.CellElement.Font = BoldFont
                    Case 49 '  جمع جاری دارایی ها
                        e.CellElement.BackColor = sectionBack
                        e.CellElement.ForeColor = sectionFore
                    Case 51 '  اطلاعات مالی-جاری
                        e.CellElement.BackColor = accentBack
                        e.CellElement.ForeColor = accentFore
                    Case 52 '  اطلاعات مالی-ثابت
                        e.CellElement.BackColor = totalBack
                        e.CellElement.ForeColor = totalFore
                End Select


            End If

        Catch
            ' The error is recorded in slot 1 rather than shown, because this handler runs for
            ' every visible cell on each repaint.
            CellFormattingSubName_error(1) = True

        End Try
    End Sub

    ''' <summary>
    ''' The balance sheet is reloaded only while the page whose caption exactly matches this text is
    ''' selected. Changing the combo from any other page does not trigger a query.
    ''' </summary>
    Private Sub taraznamecomp_SelectedIndexChanged(sender As Object, e As Telerik.WinControls.UI.Data.PositionChangedEventArgs) Handles taraznamecomp.SelectedIndexChanged
        If pages.SelectedPage.Text = "ترازنامه" Then

            Fetch_tarazname()

        End If
    End Sub
    ''' <summary>
    ''' Shared signature for MessageShow and MessageShowError. The first argument is accepted and
    ''' ignored by both.
    ''' </summary>
    Private Delegate Sub MessageDelegate(obj As Object, text As String)
    Private Sub MessageShow(obj As Object, text As String)
        MsgBox(text, MsgBoxStyle.Information, "پیام")
    End Sub

    Private Sub MessageShowError(obj As Object, text As String)
        MsgBox(text, MsgBoxStyle.Critical, "خطا")
    End Sub

    ''' <summary>
    ''' Runs on the thread started by an export button and receives that button's parameter object.
    ''' The exporter's event handlers, however, read the title, grid and progress bar from the
    ''' ExportParamObj field.
    ''' </summary>
    Private Sub RunExportToExcelML(ByVal parameters As ExportSerializeObj)


        ' Declared at method level because the alignment lambda below captures it as its loop
        ' counter.
        Dim i As Integer

        Try
            ' ExportVisualSettings copies the grid's colors and fonts into the workbook, which is
            ' why the buttons adjust font and alignment just before starting.
            Dim exporter As New Telerik.WinControls.UI.Export.ExportToExcelML(parameters.grid)
            exporter.ExportVisualSettings = True
            ' This sets the number of rows allowed per worksheet. ExcelTableCreated adds its title
            ' row only to sheet 0.
            exporter.SheetMaxRows = Telerik.WinControls.UI.Export.ExcelMaxRows._1048576
            ' A new exporter is created on each run, so these handlers never pile up across
            ' exports.
            AddHandler exporter.ExcelCellFormatting, AddressOf exporter_ExcelCellFormatting
            AddHandler exporter.ExcelTableCreated, AddressOf exporter_ExcelTableCreated
            ' This call blocks the worker thread until the file is written. Both event handlers
            ' fire during it, on this same thread.
            exporter.RunExport(parameters.path)

            Dim text = "خروجی اکسل با موفقیت ذخیره شد"
            Dim DelegateObj As New MessageDelegate(AddressOf MessageShow)
            ' On the worker thread, DelegateObj.Invoke calls MessageShow directly on that thread,
            ' so a plain MsgBox is shown there. The RadMessageBox branch runs only when the method
            ' is already on the UI thread.
            If Me.InvokeRequired = True Then
                DelegateObj.Invoke(Me, text)
            Else
                RadMessageBox.Show(Me, text, "پیام", MessageBoxButtons.OK, RadMessageIcon.Info)
            End If

        Catch ex As Exception
            ' The failure message follows the same thread split as the success message. The log
            ' entry is written only in the UI-thread branch.
            If Me.InvokeRequired = True Then
                Dim DelegateObj As New MessageDelegate(AddressOf MessageShowError)
                DelegateObj.Invoke(Me, ex.Message)
            Else
                RadMessageBox.Show(Me, ex.Message, "I/O Error", MessageBoxButtons.OK, RadMessageIcon.Error)
                Logwrite("err: Please See RunExportToExcelML try1 Sub")

            End If

        End Try

        ' Both outcomes of the first Try reach this block, so the grid alignment and the progress
        ' bar are restored after success and after failure.
        Try


            ' Undoes the MiddleRight alignment the export button set before the export started,
            ' on the UI thread that owns the grid.
            Dim resetAlignment As New MethodInvoker(Sub()
                                                        For i = 0 To parameters.grid.Columns.Count - 1
                                                            parameters.grid.MasterTemplate.Columns(i).TextAlignment = ContentAlignment.MiddleLeft
                                                        Next i
                                                    End Sub)
            ' Me.Invoke runs the lambda on the UI thread and blocks the worker until it finishes.
            ' Grid columns must only be touched from the thread that owns them.
            If Me.InvokeRequired Then Me.Invoke(resetAlignment) Else resetAlignment()

            ' Passing False makes the progress bar invisible; the call handles its own thread
            ' marshaling.
            Call Hide_Progress(False)

        Catch
            Logwrite("err: Please See RunExportToExcelML try2 Sub")
        End Try

    End Sub

    ''' <summary>
    ''' Sets the progress bar's visibility to the argument, so True shows it and False hides it.
    ''' From a worker thread, it re-enters itself on the UI thread through Me.Invoke and exits, so
    ''' only the UI-thread pass touches the control.
    ''' </summary>
    Private Sub Hide_Progress(ByVal isVisible As Boolean)

        Try

            If Me.InvokeRequired = True Then

                Me.Invoke(New Action(Of Boolean)(AddressOf Hide_Progress), New Object() {isVisible})
                Exit Sub

            Else
                export_progress.Visible = isVisible

            End If

        Catch
            Logwrite("err: Please See Hide_Progress Sub")
        End Try


    End Sub

    ''' <summary>
    ''' For the first worksheet only, inserts a 48-unit-high title row holding ExportParamObj.title,
    ''' centered both ways and styled with a solid gray fill and white bold 14-point text.
    ''' </summary>
    Private Sub exporter_ExcelTableCreated(ByVal sender As Object, ByVal e As Telerik.WinControls.UI.Export.ExcelML.ExcelTableCreatedEventArgs)

        Try
            If e.SheetIndex = 0 Then
                Dim tableXf As Telerik.WinControls.UI.Export.ExcelML.SingleStyleElement

                ' AddCustomExcelRow returns the style element of the inserted row, and the
                ' settings below are applied to that style.
                tableXf = DirectCast(sender, Telerik.WinControls.UI.Export.ExportToExcelML).AddCustomExcelRow(e.ExcelTableElement, 48, ExportParamObj.title)
                tableXf.AlignmentElement.HorizontalAlignment = Telerik.WinControls.UI.Export.ExcelML.HorizontalAlignmentType.Center
                tableXf.AlignmentElement.VerticalAlignment = Telerik.WinControls.UI.Export.ExcelML.VerticalAlignmentType.Center
                tableXf.InteriorStyle.Pattern = Telerik.WinControls.UI.Export.ExcelML.InteriorPatternType.Solid
                tableXf.InteriorStyle.Color = System.Drawing.Color.Gray
                tableXf.FontStyle.Color = System.Drawing.Color.White
                tableXf.FontStyle.Bold = True
                tableXf.FontStyle.Size = 14
                tableXf.FontStyle.FontName = "B Nazanin"
            End If
        Catch
            Logwrite("err: Please See exporter_ExcelTableCreated Sub")
        End Try

    End Sub

    ''' <summary>
    ''' Fires once per exported cell. For data rows it converts the row position into a percentage
    ''' for the progress bar, and for every cell it sets the font in the output.
    ''' </summary>
    Private Sub exporter_ExcelCellFormatting(ByVal sender As Object, ByVal e As Telerik.WinControls.UI.Export.ExcelML.ExcelCellFormattingEventArgs)

        Try
            'update progressbar

            If e.GridRowInfoType Is GetType(Telerik.WinControls.UI.GridViewDataRowInfo) Then

                ' The divisor is the last row index. With RowCount 51, row 25 gives Fix(100*25/50)
                ' = 50 and row 50 gives 100. With RowCount 1, the division is 0/0, the conversion
                ' to Integer throws, the catch runs, and the font is not set for that cell.
                Dim percent As Integer = Fix(100 * e.GridRowIndex / (Me.ExportParamObj.grid.RowCount - 1))

                Call UpdateProgressBar(percent)

            End If
            ' Applies to header, title and data cells alike, so the output uses one font
            ' throughout.
            e.ExcelStyleElement.FontStyle.FontName = "B Nazanin"
        Catch
            ' Slot 2 records exporter formatting failures. The export itself continues.
            CellFormattingSubName_error(2) = True

        End Try

    End Sub

    ''' <summary>
    ''' Target of the marshaled progress call, always run on the UI thread. Values of 100 or more
    ''' are clamped to 100, while negative values pass through unchanged.
    ''' </summary>
    Private Sub ProgressBarUpdate(ByVal value As Integer)

        If value < 100 Then

            Me.ExportParamObj.progress.Value1 = value

        Else
            Me.ExportParamObj.progress.Value1 = 100
        End If

    End Sub

    ''' <summary>
    ''' Signature used to marshal a progress value to ProgressBarUpdate.
    ''' </summary>
    Private Delegate Sub ProgressBarValueDelegate(ByVal value As Integer)

    ''' <summary>
    ''' From the worker, this blocks on Me.Invoke until the UI thread has set the value, once per
    ''' exported data cell. On the UI thread it repeats the clamp from ProgressBarUpdate, so any
    ''' change to the clamp belongs in both places.
    ''' </summary>
    Private Sub UpdateProgressBar(ByVal value As Integer)

        Try


            If Me.InvokeRequired Then
                Dim c As New ProgressBarValueDelegate(AddressOf ProgressBarUpdate)
                Me.Invoke(c, value)

            Else
                If value < 100 Then

                    Me.ExportParamObj.progress.Value1 = value

                Else
                    Me.ExportParamObj.progress.Value1 = 100
                End If

            End If
        Catch
            Logwrite("err: Please See UpdateProgressBar Sub")
        End Try
    End Sub

    ''' <summary>
    ''' Exports the balance sheet grid. The order matters: the progress bar, font and right
    ''' alignment are set on the UI thread, the shared ExportParamObj fields are filled, and only
    ''' then is the thread started. Otherwise the worker could read stale fields. The font change is
    ''' not undone afterwards, and the alignment is later set to MiddleLeft rather than restored to
    ''' its previous value.
    ''' </summary>
    Private Sub export_tarazname_btn_Click(sender As Object, e As EventArgs) Handles export_tarazname_btn.Click
        Try

            Dim saveDialog As SaveFileDialog = New SaveFileDialog()
            Dim i As Integer
            ' The dialog offers only the .xls extension, but the content written is Excel XML.
            saveDialog.Filter = "Excel (*.xls)|*.xls"

            If saveDialog.ShowDialog(Me) = DialogResult.OK Then
                Me.export_progress.Text = "Exporting to Excel..."
                Me.export_progress.Value1 = 0
                Me.export_progress.Visible = True
                taraznamegrid.Font = New Font("B Nazanin", 12, FontStyle.Regular)
                For i = 0 To taraznamegrid.Columns.Count - 1
                    taraznamegrid.MasterTemplate.Columns(i).TextAlignment = ContentAlignment.MiddleRight
                Next i
                ' A Thread created this way is a foreground thread, so the process stays alive
                ' until the export finishes even if the form closes.
                Dim exportThread As New Thread(AddressOf RunExportToExcelML)
                ExportParamObj.path = saveDialog.FileName
                ' The title shown in the output's first row includes the text currently selected
                ' in the balance sheet combo.
                ExportParamObj.title = "اطلاعات چندساله ترازنامه" & " " & taraznamecomp.Text
                ExportParamObj.grid = taraznamegrid
                ExportParamObj.progress = export_progress
                ' The same ExportParamObj field is reused by every export button, so a second
                ' export started before the first finishes changes the values the first one's
                ' handlers read.
                exportThread.Start(ExportParamObj)
            End If
        Catch
            Logwrite("err: Please See export_tarazname_btn_Click Sub")

        End Try
    End Sub

    ''' <summary>
    ''' Same sequence as the balance sheet export, applied to the income statement grid, with the
    ''' title built from the income statement combo's text.
    ''' </summary>
    Private Sub export_soodozian_btn_Click(sender As Object, e As EventArgs) Handles export_soodozian_btn.Click
        Try

            Dim saveDialog As SaveFileDialog = New SaveFileDialog()
            Dim i As Integer
            saveDialog.Filter = "Excel (*.xls)|*.xls"

            If saveDialog.ShowDialog(Me) = DialogResult.OK Then
                Me.export_progress.Text = "Exporting to Excel..."
                Me.export_progress.Value1 = 0
                Me.export_progress.Visible = True
                soodoziangrid.Font = New Font("B Nazanin", 12, FontStyle.Regular)
                For i = 0 To soodoziangrid.Columns.Count - 1
                    soodoziangrid.MasterTemplate.Columns(i).TextAlignment = ContentAlignment.MiddleRight
                Next i
                Dim exportThread As New Thread(AddressOf RunExportToExcelML)
                ExportParamObj.path = saveDialog.FileName
                ExportParamObj.title = "اطلاعات چندساله سود و زیان " & soodoziancomp.Text
                ExportParamObj.grid = soodoziangrid
                ExportParamObj.progress = export_progress
                exportThread.Start(ExportParamObj)
            End If
        Catch
            Logwrite("err: Please See export_soodozian_btn_Click Sub")

        End Try
    End Sub

    ''' <summary>
    ''' Same sequence, applied to the miscellaneous data grid, with its combo's text appended to the
    ''' title.
    ''' </summary>
    Private Sub export_motefareghe_btn_Click(sender As Object, e As EventArgs) Handles export_motefareghe_btn.Click
        Try

            Dim saveDialog As SaveFileDialog = New SaveFileDialog()
            Dim i As Integer
            saveDialog.Filter = "Excel (*.xls)|*.xls"

            If saveDialog.ShowDialog(Me) = DialogResult.OK Then
                Me.export_progress.Text = "Exporting to Excel..."
                Me.export_progress.Value1 = 0
                Me.export_progress.Visible = True
                motefareghegrid.Font = New Font("B Nazanin", 12, FontStyle.Regular)
                For i = 0 To motefareghegrid.Columns.Count - 1
                    motefareghegrid.MasterTemplate.Columns(i).TextAlignment = ContentAlignment.MiddleRight
                Next i
                Dim exportThread As New Thread(AddressOf RunExportToExcelML)
                ExportParamObj.path = saveDialog.FileName
                ExportParamObj.title = "اطلاعات متفرقه" & " " & motefareghecomp.Text
                ExportParamObj.grid = motefareghegrid
                ExportParamObj.progress = export_progress
                exportThread.Start(ExportParamObj)
            End If
        Catch
            Logwrite("err: Please See export_motefareghe_btn_Click Sub")

        End Try
    End Sub

    ''' <summary>
    ''' Same sequence for the common-size balance sheet grid, but the title is fixed and does not
    ''' include any combo text.
    ''' </summary>
    Private Sub export_taraznamehammeghyas_btn_Click(sender As Object, e As EventArgs) Handles export_taraznamehammeghyas_btn.Click
        Try

            Dim saveDialog As SaveFileDialog = New SaveFileDialog()
            Dim i As Integer
            saveDialog.Filter = "Excel (*.xls)|*.xls"

            If saveDialog.ShowDialog(Me) = DialogResult.OK Then
                Me.export_progress.Text = "Exporting to Excel..."
                Me.export_progress.Value1 = 0
                Me.export_progress.Visible = True
                taraznamehammeghyasgrid.Font = New Font("B Nazanin", 12, FontStyle.Regular)
                For i = 0 To taraznamehammeghyasgrid.Columns.Count - 1
                    taraznamehammeghyasgrid.MasterTemplate.Columns(i).TextAlignment = ContentAlignment.MiddleRight
                Next i
                Dim exportThread As New Thread(AddressOf RunExportToExcelML)
                ExportParamObj.path = saveDialog.FileName
                ExportParamObj.title = "ترازنامه هم مقیاس به روش سری های زمانی"
                ExportParamObj.grid = taraznamehammeghyasgrid
                ExportParamObj.progress = export_progress
                exportThread.Start(ExportParamObj)
            End If
        Catch
            Logwrite("err: Please See export_taraznamehammeghyas_btn_Click Sub")

        End Try
    End Sub

    ''' <summary>
    ''' Same sequence for the common-size income statement grid, again with a fixed title.
    ''' </summary>
    Private Sub export_soodozianhammeghyas_btn_Click(sender As Object, e As EventArgs) Handles export_soodozianhammeghyas_btn.Click
        Try

            Dim saveDialog As SaveFileDialog = New SaveFileDialog()
            Dim i As Integer
            saveDialog.Filter = "Excel (*.xls)|*.xls"

            If saveDialog.ShowDialog(Me) = DialogResult.OK Then
                Me.export_progress.Text = "Exporting to Excel..."
                Me.export_progress.Value1 = 0
                Me.export_progress.Visible = True
                soodozianhammeghyasgrid.Font = New Font("B Nazanin", 12, FontStyle.Regular)
                For i = 0 To soodozianhammeghyasgrid.Columns.Count - 1
                    soodozianhammeghyasgrid.MasterTemplate.Columns(i).TextAlignment = ContentAlignment.MiddleRight
                Next i
                Dim exportThread As New Thread(AddressOf RunExportToExcelML)
                ExportParamObj.path = saveDialog.FileName
                ExportParamObj.title = "اطلاعات سود و زیان هم مقیاس به روش سری های زمانی"
                ExportParamObj.grid = soodozianhammeghyasgrid
                ExportParamObj.progress = export_progress
                exportThread.Start(ExportParamObj)
            End If
        Catch
            Logwrite("err: Please See export_soodozianhammeghyas_btn_Click Sub")

        End Try
    End Sub

    ''' <summary>
    ''' Same sequence for the financial ratios grid, with the ratios combo's text appended to the
    ''' title.
    ''' </summary>
    Private Sub export_nesbatha_btn_Click(sender As Object, e As EventArgs) Handles export_nesbatha_btn.Click
        Try

            Dim saveDialog As SaveFileDialog = New SaveFileDialog()
            Dim i As Integer
            saveDialog.Filter = "Excel (*.xls)|*.xls"

            If saveDialog.ShowDialog(Me) = DialogResult.OK Then
                Me.export_progress.Text = "Exporting to Excel..."
                Me.export_progress.Value1 = 0
                Me.export_progress.Visible = True
                nesbathagrid.Font = New Font("B Nazanin", 12, FontStyle.Regular)
                For i = 0 To nesbathagrid.Columns.Count - 1
                    nesbathagrid.MasterTemplate.Columns(i).TextAlignment = ContentAlignment.MiddleRight
                Next i
                Dim exportThread As New Thread(AddressOf RunExportToExcelML)
                ExportParamObj.path = saveDialog.FileName
                ExportParamObj.title = "نسبت های مالی" & " " & nesbathacomp.Text
                ExportParamObj.grid = nesbathagrid
                ExportParamObj.progress = export_progress
                exportThread.Start(ExportParamObj)
            End If
        Catch
            Logwrite("err: Please See export_nesbatha_btn_Click Sub")

        End Try
    End Sub

    'end export

    Private Sub Fetch_soodozian()
        ' Loads the income statement figures for Company_ID, one record per financial period, and
        ' transposes them so that periods become columns. It then binds the result to
        ' soodoziangrid, sets the column widths and headers, and inserts label rows.
        Dim ds As New DataSet
        Dim cmd As New OleDbDataAdapter

        Try

            ' The shared connection is closed after Fill on success and again in Catch. Closing an
            ' OleDbConnection that is already closed does nothing.
            con.Open()

            ' Company_ID is concatenated into the SQL text. The InsertAt positions below and the
            ' row cases in soodoziangrid_CellFormatting are fixed numbers, so adding or reordering
            ' columns here means rechecking them.
            strSql = "select financial_period," _
                      & "pli_income," _
                      & "pli_cost_of," _
                      & "pli_gross_profit," _
                      & "pli_sales_administrative_general," _
                      & "pli_net_ooperating_income_expenses," _
                      & "pli_operating_profit," _
                      & "pli_financial_costs," _
                      & "pli_net_nonoperating_income_expenses," _
                      & "pli_profit_ordinary_activities_before_tax," _
                      & "pli_tax_profit_normal_activities," _
                      & "pli_net_profit_normal_activities," _
                      & "pli_total_cost," _
                      & "pli_average_daily_costs," _
                      & "pli_m22_average_daily_costs," _
                      & "pli_m24_average_daily_costs," _
                      & "pli_m25_average_daily_costs," _
                      & "pli_m26_average_daily_costs" _
                      & " from balance_sheet_complete " _
                      & "WHERE company_id=" & Company_ID.ToString _
                      & " order by financial_period"

            cmd = New OleDbDataAdapter(strSql, con)

            cmd.Fill(ds, "balance_soodozian_info")

            con.Close()

            Dim j As Integer
            Dim DT As DataTable = TransposeTBLCurrency(ds.Tables(0))

            Me.soodoziangrid.DataSource = DT

            ' Every column gets a minimum width of 150 and the first column 250. Headers come from
            ' row 0's cell values, read before any label row is inserted, and all insert positions
            ' are 2 or higher, so row 0 is not disturbed.
            For j = 0 To soodoziangrid.Columns.Count - 1
                soodoziangrid.Columns(j).MinWidth = 150
                If j = 0 Then
                    soodoziangrid.Columns(j).MinWidth = 250
                End If
                soodoziangrid.Columns(j).HeaderText = soodoziangrid.Rows(0).Cells(j).Value.ToString

            Next
            ' Each InsertAt position counts rows already inserted by earlier calls. After the row
            ' at 2, the original row 2 moves to 3, so inserting at 5 lands before original row 4.
            ' Likewise, 9 lands before original row 7, and 16 lands before original row 13. Only
            ' column 0 of each label row receives text.
            Dim newRow As DataRow

            newRow = DT.NewRow
            newRow(0) = "کسر می شود"
            DT.Rows.InsertAt(newRow, 2)

            newRow = DT.NewRow
            newRow(0) = "کسر می شود"
            DT.Rows.InsertAt(newRow, 5)

            newRow = DT.NewRow
            newRow(0) = "اضافه (کسر) می شود"
            DT.Rows.InsertAt(newRow, 9)

            newRow = DT.NewRow
            newRow(0) = " "
            DT.Rows.InsertAt(newRow, 16)

            ' Replaces the header that the loop copied from row 0 for the label column.
            Me.soodoziangrid.Columns(0).HeaderText = "شرح"
            Me.soodoziangrid.CurrentRow = Me.soodoziangrid.Rows(0)


        Catch
            ' Any failure in the query, transpose or binding closes the connection, shows a
            ' generic retry message and writes a log entry.
            con.Close()
            RadMessageBox.Show(Me, "خطایی رخ داده لطفا دوباره امتحان کنید", "خطا", MessageBoxButtons.OK, RadMessageIcon.Error)
            Logwrite("err: Please See Fetch_soodozian Sub")

        End Try

    End Sub

    ''' <summary>
    ''' Styles the income statement grid using the same reset-then-apply pattern as the balance
    ''' sheet grid. It uses flag 3 and error slot 3, and its row indexes count the label rows
    ''' inserted by Fetch_soodozian.
    ''' </summary>
    Private Sub soodoziangrid_CellFormatting(ByVal sender As Object, ByVal e As CellFormattingEventArgs) Handles soodoziangrid.CellFormatting
        Try

            ' When flag 3 is False, the element is left untouched.
            If UI_GridFormatting_active(3) = True Then
                Static BoldFont As New Font("B Nazanin", 12, FontStyle.Bold)

                'bool property to do custom drawing for current cell
                e.CellElement.DrawFill = True
                'no need to create NEW brush everything upadate if neccesary  just set the properties of your backbrush and set alpha of backcolor lower than 255
                e.CellElement.BackColor = Color.Transparent
                e.CellElement.ForeColor = Color.Black
                e.CellElement.ResetValue(LightVisualElement.FontProperty, ValueResetFlags.Local)
                Dim accentFore = Color.MediumBlue
                Dim accentBack = Color.AliceBlue
                Dim headingBack = Color.YellowGreen
                Dim totalBack = Color.LavenderBlush
                Dim totalFore = Color.DarkRed
                ' An opaque light yellow used only for row 14.
                Dim highlightBack = Color.FromArgb(255, 255, 153)
                ' For example, row 4 is accent blue, row 14 has a light yellow background with
                ' blue text, and rows 15 and 17 have dark red text on LavenderBlush.
                Select Case e.CellElement.RowIndex
                    Case 0 ' عنوان اصلی
                        e.CellElement.BackColor = headingBack
                        e.CellElement.Font = BoldFont

                    Case 4 '   سود ناویژه عملیاتی
                        e.CellElement.BackColor = accentBack
                        e.CellElement.ForeColor = accentFore
                    Case 8 '   سود خالص عملیاتی
                        e.CellElement.BackColor = accentBack
                        e.CellElement.ForeColor = accentFore
                    Case 14 '   سود خالص قبل از کسر مالیات
                        e.CellElement.BackColor = highlightBack
                        e.CellElement.ForeColor = accentFore
                    Case 15   ' سود خالص
                        e.CellElement.BackColor = totalBack
                        e.CellElement.ForeColor = totalFore
                    Case 17  ' سود خالص
                        e.CellElement.BackColor = totalBack
                        e.CellElement.ForeColor = totalFore

                End Select


            End If

        Catch

            ' The failure is recorded in slot 3 only and is not shown, just as in the balance
            ' sheet handler.
            CellFormattingSubName_error(3) = True
        End Try
    End Sub


End Class
