' Loads per-period earnings-per-share figures from an Access database through the Jet OLE DB
' provider, shows them turned sideways in a grid, and plots them in a chart. Other handlers let
' the user switch chart type, recolor the series and save the chart as PNG. The constructor builds
' the connection, adapter and dataset that the load button reuses on every click. The grid is
' exported to an Excel XML file on a worker thread, whose callbacks send progress and messages
' back to the UI thread with Invoke; the grid stays disabled until the export's Finally block
' turns it back on.
Imports System.Data.OleDb
Imports System.Runtime.InteropServices
Imports Telerik.WinControls.UI
Imports System.Windows.Forms
Imports Telerik.WinControls
Imports System.Threading
Imports Telerik.WinControls.Themes
Imports Telerik.WinControls.UI.Export

Public Class RadForm1
    ''' <summary>
    ''' Connection, adapter and dataset are created once in the constructor and shared by every
    ''' click of the load button, so the dataset is cleared before each refill.
    ''' </summary>
    Dim strSql As String
    Dim strCon As String
    Dim con As OleDb.OleDbConnection
    Dim da As OleDb.OleDbDataAdapter
    Dim ds As DataSet
    ''' <summary>
    ''' Matches the signature of MessageShow and MessageShowError, so the export thread can pass
    ''' either one to Invoke.
    ''' </summary>
    Private Delegate Sub MessageDelegate(ByVal obj As Object, ByVal text As String)

    ''' <summary>
    ''' Matches ProgressBarUpdate so the export thread can send a percentage to the UI thread.
    ''' </summary>
    Public Delegate Sub ProgressBarValueDelegate(ByVal value As Integer)
    ''' <summary>
    ''' Turns columns into rows. The result gets Rows.Count + 1 string-named columns: column "0"
    ''' holds the source column names and column R+1 holds source row R. For example, 3 periods give
    ''' columns "0" to "3" and two rows: "financial_period" with its three periods, then the EPS
    ''' column name with its three values.
    ''' </summary>
    Private Function TransposeTBL(table As DataTable) As DataTable
        'Create the new table T
        Dim t As New DataTable
        'Add the columns to it as "0,1,2..."
        For C As Integer = 0 To table.Rows.Count
            t.Columns.Add(C.ToString)
        Next
        'Add the first row of columns from the original table to the first row
        'of the new one
        For Each col As DataColumn In table.Columns
            ' Creates one row per source column, so the row index later equals the source column
            ' index C.
            t.Rows.Add(col.ColumnName)
        Next
        'Then for each row , set the column 1....n of the new table
        'to be the value of that column in the original table
        For R As Integer = 0 To table.Rows.Count - 1
            For C As Integer = 0 To table.Columns.Count - 1
                ' Every value is stored as text, so the grid shows strings even for numeric source
                ' columns.
                t.Rows(C).Item(R + 1) = table.Rows(R)(C).ToString
            Next
        Next
        Return t
    End Function

    Private Sub RadForm1_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Sizes the grid from the form size on first load; the Resize handler repeats this
        ' whenever the form changes size.
        dgrid.Width = Me.Width - 5
        dgrid.Height = Me.Height - 100

    End Sub

    Private Sub RadButton1_Click(sender As Object, e As EventArgs) Handles RadButton1.Click
        ' The connection is opened and closed around each fill, so repeated clicks reuse the same
        ' connection object.
        con.Open()
        strSql = "select financial_period,arzyabi_soode_har_sahm_eps from nesbat_mali"
        da = New OleDbDataAdapter(strSql, con)
        ' Without Clear, a second click would append the same rows again to the "nesbat_mali"
        ' table.
        ds.Clear()
        da.Fill(ds, "nesbat_mali")
        con.Close()
        ' The grid gets the sideways copy, while the chart below binds to the untransposed table,
        ' one point per period.
        Dim transposedTable As DataTable = TransposeTBL(ds.Tables(0))
        dgrid.DataSource = transposedTable
        dgrid.BestFitColumns()
        rchart.DataManager.DataSource = ds.Tables(0)
        rchart.DataManager.LabelsColumn = "financial_period"
        rchart.Series(0).Name = "arzyabi_soode_har_sahm_eps"
        rchart.PlotArea.XAxis.DataLabelsColumn = "financial_period"
        ' Rotate the labels to 300 degrees
        rchart.PlotArea.XAxis.Appearance.LabelAppearance.RotationAngle = 300
        ' Give it some room by increasing the bottom margin to 20% of the chart's height
        rchart.PlotArea.Appearance.Dimensions.Margins.Bottom = Telerik.Charting.Styles.Unit.Percentage(20)
        ' Give it also some horizontal room by increasing the left margin to 20% of the chart's width
        rchart.PlotArea.Appearance.Dimensions.Margins.Left = Telerik.Charting.Styles.Unit.Percentage(20)
        ' Labels are hidden after binding so they stay off for the bar and line views; the pie
        ' button turns them back on.
        rchart.DataBind()
        rchart.Series(0).Appearance.ShowLabels = False
        rchart.Series(0).Appearance.LabelAppearance.Visible = False
        rchart.Update()
    End Sub

    Private Sub RadForm1_Resize(sender As Object, e As EventArgs) Handles MyBase.Resize
        dgrid.Width = Me.Width
        dgrid.Height = Me.Height - 100
    End Sub

    Private Sub RadButton2_Click(sender As Object, e As EventArgs) Handles RadButton2.Click
        ' Only the chart type and label settings change here; the chart is not rebound to data.
        rchart.DefaultType = Telerik.Charting.ChartSeriesType.Pie
        rchart.Series(0).Appearance.ShowLabels = True
        rchart.Series(0).Appearance.LabelAppearance.Visible = True
        rchart.Series(0).Appearance.ShowLabelConnectors = True
    End Sub

    Private Sub RadButton3_Click(sender As Object, e As EventArgs) Handles RadButton3.Click
        rchart.DefaultType = Telerik.Charting.ChartSeriesType.Bar
    End Sub

    Private Sub RadButton4_Click(sender As Object, e As EventArgs) Handles RadButton4.Click
        rchart.DefaultType = Telerik.Charting.ChartSeriesType.Line
    End Sub

    Private Sub RadButton5_Click(sender As Object, e As EventArgs) Handles RadButton5.Click
        ' Saves whatever the chart currently shows, including the type and colors picked by the
        ' other handlers.
        Dim dlg As New SaveFileDialog()
        dlg.DefaultExt = ".png"
        dlg.Filter = "Files(.png)|*.png"
        If dlg.ShowDialog() = Windows.Forms.DialogResult.OK Then
            rchart.Save(dlg.FileName)
        End If
    End Sub

    Public Sub New()

        ' Points at ndata.mdb in the application's startup folder, so the file must sit next to
        ' the executable.
        strCon = "Provider = Microsoft.jet.OLEDB.4.0;" & "Data Source = " & Application.StartupPath + "\ndata.mdb;Jet OLEDB:Database Password=YOUR_DB_PASSWORD;"
        con = New OleDb.OleDbConnection(strCon)
        da = New OleDb.OleDbDataAdapter
        ds = New DataSet

        ' This call is required by the designer.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' The export runs on its own thread so the form keeps repainting. The grid is disabled first
    ''' so it cannot change while the exporter reads it.
    ''' </summary>
    Private Sub RadButton6_Click(sender As Object, e As EventArgs) Handles RadButton6.Click
        Dim dlg As New SaveFileDialog()
        dlg.Filter = "Excel (*.xls)|*.xls"
        If dlg.ShowDialog(Me) = DialogResult.OK Then
            RadProgressBar1.Text = "Exporting to ExcelML..."
            RadProgressBar1.Value1 = 0
            RadProgressBar1.Visible = True
            dgrid.Enabled = False
            Dim exportThread As New Thread(New ParameterizedThreadStart(AddressOf RunExportToExcelML))
            exportThread.Start(dlg.FileName)
        End If
    End Sub

    Private Sub MessageShow(ByVal obj As Object, ByVal [text] As String)
        MsgBox([text], MsgBoxStyle.Information, "Information")
    End Sub

    Private Sub MessageShowError(ByVal obj As Object, ByVal [text] As String)
        Telerik.WinControls.RadMessageBox.SetThemeName("VisualStudio2012Light")
        Telerik.WinControls.RadMessageBox.Show(Me, [text], "I/O Error", MessageBoxButtons.OK, RadMessageIcon.[Error])
    End Sub

    ''' <summary>
    ''' Runs on the worker thread. Any UI work, whether the success message, error message or
    ''' re-enabling, is sent to the UI thread with Invoke, which blocks this thread until the UI has
    ''' handled it.
    ''' </summary>
    Private Sub RunExportToExcelML(ByVal fileName As Object)
        Try
            Dim exporter As New ExportToExcelML(dgrid)
            exporter.ExportVisualSettings = True
            exporter.SheetMaxRows = ExcelMaxRows._1048576
            ' Both handlers fire during RunExport on this worker thread, which is why the progress
            ' update inside them has to go through Invoke.
            AddHandler exporter.ExcelCellFormatting, AddressOf exporter_ExcelCellFormatting
            AddHandler exporter.ExcelTableCreated, AddressOf exporter_ExcelTableCreated
            exporter.RunExport(fileName.ToString())
            Telerik.WinControls.RadMessageBox.SetThemeName("VisualStudio2012Light")
            Dim exportFinishedMessage As String = "Export finished successfully!"
            Dim msg As New MessageDelegate(AddressOf MessageShow)
            ' On the worker thread, success is reported through MessageShow as a plain MsgBox. The
            ' RadMessageBox branch runs only if this method is ever called on the UI thread.
            If Me.InvokeRequired Then
                Me.Invoke(msg, Me, exportFinishedMessage)
            Else
                Telerik.WinControls.RadMessageBox.Show(Me, exportFinishedMessage)
            End If
        Catch ex As Exception
            If Me.InvokeRequired Then
                Dim msg As New MessageDelegate(AddressOf MessageShowError)
                Me.Invoke(msg, Me, ex.Message)
            Else
                Telerik.WinControls.RadMessageBox.SetThemeName("VisualStudio2012Light")
                Telerik.WinControls.RadMessageBox.Show(Me, ex.Message, "I/O Error", MessageBoxButtons.OK, RadMessageIcon.[Error])
            End If
        Finally
            ' Gives the grid back and hides the bar on the UI thread, after success or failure.
            Me.Invoke(New MethodInvoker(Sub()
                                            dgrid.Enabled = True
                                            RadProgressBar1.Visible = False
                                        End Sub))
        End Try
    End Sub

    Private Sub exporter_ExcelTableCreated(ByVal sender As Object, ByVal e As Telerik.WinControls.UI.Export.ExcelML.ExcelTableCreatedEventArgs)
        ' Only the first sheet gets the extra heading row: 48 units high, centered, white bold
        ' 26-point text on a solid red fill.
        If e.SheetIndex = 0 Then
            Dim exporter As ExportToExcelML = DirectCast(sender, ExportToExcelML)
            Dim excelTable As Telerik.WinControls.UI.Export.ExcelML.TableElement = e.ExcelTableElement
            Dim newRow As Telerik.WinControls.UI.Export.ExcelML.SingleStyleElement = exporter.AddCustomExcelRow(excelTable, 48, New Object() {"عنوان جدول"})
            newRow.AlignmentElement.HorizontalAlignment = Telerik.WinControls.UI.Export.ExcelML.HorizontalAlignmentType.Center
            newRow.AlignmentElement.VerticalAlignment = Telerik.WinControls.UI.Export.ExcelML.VerticalAlignmentType.Center
            newRow.InteriorStyle.Pattern = Telerik.WinControls.UI.Export.ExcelML.InteriorPatternType.Solid
            newRow.InteriorStyle.Color = Drawing.Color.Red
            newRow.FontStyle.Color = Drawing.Color.White
            newRow.FontStyle.Bold = True
            newRow.FontStyle.Size = 26
        End If
    End Sub
    Private Sub exporter_ExcelCellFormatting(ByVal sender As Object, ByVal e As Telerik.WinControls.UI.Export.ExcelML.ExcelCellFormattingEventArgs)
        ' Header and other row types are skipped, so only data rows drive progress and
        ' highlighting.
        If e.GridRowInfoType Is GetType(GridViewDataRowInfo) Then
            ' Percentage of data rows done. For example, with RowCount 5 and GridRowIndex 2, the
            ' value is 100 * 2 / 4 = 50.
            Dim value As Integer = CInt(Fix(100.0 * e.GridRowIndex / (Me.dgrid.RowCount - 1)))
            UpdateProgressBar(value)
            If e.GridColumnIndex = 3 Then
                ' Fix truncates before the comparison: 199.9 becomes 199 and is highlighted
                ' yellow, while 200.5 becomes 200 and is not. Non-numeric text is left unstyled.
                If IsNumeric(e.ExcelCellElement.Data.DataItem) AndAlso CInt(Fix(e.ExcelCellElement.Data.DataItem)) < 200 Then
                    e.ExcelStyleElement.InteriorStyle.Color = Drawing.Color.Yellow
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Runs on the UI thread through Invoke. Anything at 100 or above is capped, so 120 sets the
    ''' bar to 100.
    ''' </summary>
    Private Sub ProgressBarUpdate(ByVal value As Integer)
        If value < 100 Then
            RadProgressBar1.Value1 = value
        Else
            RadProgressBar1.Value1 = 100
        End If
    End Sub
    ''' <summary>
    ''' Sets the bar directly when already on the UI thread, with the same cap as ProgressBarUpdate.
    ''' </summary>
    Private Sub UpdateProgressBar(ByVal value As Integer)
        If Me.InvokeRequired Then
            Dim progressBar As New ProgressBarValueDelegate(AddressOf ProgressBarUpdate)
            Me.Invoke(progressBar, value)
        Else
            If value < 100 Then
                RadProgressBar1.Value1 = value
            Else
                RadProgressBar1.Value1 = 100
            End If
        End If
    End Sub

    Private Sub Label1_Click(sender As Object, e As EventArgs) Handles Label1.Click
        ' Each label applies its own two-color fill to the first series. UpdateGraphics redraws
        ' with the new colors without rebinding data.
        rchart.Series(0).Appearance.FillStyle.MainColor = Color.FromArgb(235, 140, 104)
        rchart.Series(0).Appearance.FillStyle.SecondColor = Color.FromArgb(214, 110, 90)
        rchart.UpdateGraphics()
    End Sub

    Private Sub Label2_Click(sender As Object, e As EventArgs) Handles Label2.Click
        rchart.Series(0).Appearance.FillStyle.MainColor = Color.FromArgb(186, 207, 140)
        rchart.Series(0).Appearance.FillStyle.SecondColor = Color.FromArgb(147, 176, 84)
        rchart.UpdateGraphics()
    End Sub

    Private Sub Label3_Click(sender As Object, e As EventArgs) Handles Label3.Click
        rchart.Series(0).Appearance.FillStyle.MainColor = Color.FromArgb(186, 195, 255)
        rchart.Series(0).Appearance.FillStyle.SecondColor = Color.FromArgb(147, 166, 255)
        rchart.UpdateGraphics()
    End Sub

    Private Sub Label4_Click(sender As Object, e As EventArgs) Handles Label4.Click

        rchart.Series(0).Appearance.FillStyle.MainColor = Color.FromArgb(235, 132, 255)
        rchart.Series(0).Appearance.FillStyle.SecondColor = Color.FromArgb(227, 122, 255)
        rchart.UpdateGraphics()
    End Sub

    Private Sub Label5_Click(sender As Object, e As EventArgs) Handles Label5.Click
        rchart.Series(0).Appearance.FillStyle.MainColor = Color.FromArgb(220, 57, 18)
        rchart.Series(0).Appearance.FillStyle.SecondColor = Color.FromArgb(200, 38, 15)
        rchart.UpdateGraphics()
    End Sub

    Private Sub Label6_Click(sender As Object, e As EventArgs) Handles Label6.Click
        rchart.Series(0).Appearance.FillStyle.MainColor = Color.FromArgb(51, 102, 204)
        rchart.Series(0).Appearance.FillStyle.SecondColor = Color.FromArgb(38, 75, 155)
        rchart.UpdateGraphics()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim k As String
        MsgBox(tt.Text)
        k = tt.Text
        ' Keeps only digits, dots and minus signs. For example, "-1,234.5 units" becomes
        ' "-1234.5".
        k = System.Text.RegularExpressions.Regex.Replace(k, "[^0-9\.\-]", "")
        MsgBox(k)
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Try

            Dim ty As String = ""
            ' Looks for a file named X333.dll in the Windows system directory.
            Dim mystr As String = System.Environment.SystemDirectory & "\X333.dll"
            If System.IO.File.Exists(mystr) Then
                Dim myfile As Integer = FreeFile()
                FileOpen(myfile, mystr, OpenMode.Input)
                ' Reads the file field by field until the end. Each Input overwrites ty, so only
                ' the last field read is kept.
                Do Until EOF(myfile)

                    Input(myfile, ty)
                Loop
                FileClose(myfile)
                MsgBox("ok")
            Else
                MsgBox("nothing")
            End If
        Catch
            MsgBox("nothing")
        End Try

    End Sub
End Class
