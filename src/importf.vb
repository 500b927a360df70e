' Lets the user pick a legacy .xls workbook, reads its worksheet named "sheet" through the Jet OLE
' DB provider into a DataTable, and shows it in dgrid. Load and Resize run the same layout
' arithmetic, anchoring the grid, help label and buttons to the form's current size.
Imports Telerik.WinControls.UI
Imports Telerik.WinControls
Imports System.Data.OleDb
Public Class importf
    Dim ImportPath As String

    Private Sub importbtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles importbtn.Click

    End Sub

    Private Sub openbtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles openbtn.Click
        Dim openDialog As New OpenFileDialog
        openDialog.Filter = "Excel Worksheets|*.xls"
        If openDialog.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            ImportPath = openDialog.FileName
            Dim ExcelDataTable As New DataTable
            ' Jet 4.0 with Excel 8.0 extended properties reads the .xls format that the dialog
            ' filter allows.
            Dim ExcelConnection As New OleDbConnection("provider=Microsoft.Jet.OLEDB.4.0;data source=" & ImportPath & ";Extended Properties=Excel 8.0;")
            ' Only a worksheet named exactly "sheet" is queried; if the workbook lacks it, Fill
            ' throws and the Catch shows the error box.
            Dim ExcelDataAdapter As New OleDbDataAdapter("select * from [sheet$]", ExcelConnection)
            ExcelConnection.Open()
            Try
                ExcelDataAdapter.Fill(ExcelDataTable)
            Catch
                RadMessageBox.Show(Me, "خطایی رخ داده لطفا فایل اطلاعات را بررسی کرده و پس از اطمینان مجددا تلاش نمایید", "پیام", MessageBoxButtons.OK, RadMessageIcon.Error)
                ' Exit Sub still runs Finally, so the connection closes and the grid keeps its
                ' previous data.
                Exit Sub
            Finally
                ExcelConnection.Close()
            End Try
            dgrid.DataSource = ExcelDataTable
            ' The first column gets a wider minimum width (240) than the rest (150).
            For i = 0 To dgrid.Columns.Count - 1
                If i = 0 Then
                    dgrid.Columns(i).MinWidth = 240
                Else
                    dgrid.Columns(i).MinWidth = 150
                End If
            Next
            dgrid.Update()
            ' Shown only when the sheet has a data row with at least two columns.
            If ExcelDataTable.Rows.Count > 0 AndAlso ExcelDataTable.Columns.Count > 1 Then MsgBox(ExcelDataTable.Rows(0).Item(1).ToString())
        End If
    End Sub

    Private Sub importf_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        dgrid.Width = Me.Width - 35
        dgrid.Height = Me.Height - dgrid.Top - 45
        lhelp.Location = New Point(Me.Width - lhelp.Width - 25, 10)
        ' With a form width of 800 and a label width of 200, the label sits at X 575, so its right
        ' edge is at 775; openbtn's right edge lands at 774, 30 pixels lower.
        openbtn.Location = New Point(lhelp.Location.X + lhelp.Width - openbtn.Width - 1, lhelp.Location.Y + 30)
        importbtn.Location = New Point(openbtn.Location.X - openbtn.Width - 5, openbtn.Location.Y)
    End Sub

    Private Sub importf_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        ' Repeats the Load layout so the controls follow the form when it is resized.
        dgrid.Width = Me.Width - 35
        dgrid.Height = Me.Height - dgrid.Top - 45
        lhelp.Location = New Point(Me.Width - lhelp.Width - 25, 10)
        openbtn.Location = New Point(lhelp.Location.X + lhelp.Width - openbtn.Width - 1, lhelp.Location.Y + 30)
        importbtn.Location = New Point(openbtn.Location.X - openbtn.Width - 5, openbtn.Location.Y)
    End Sub

End Class
