' Swaps rows and columns of a currency table: each source column becomes a row labelled by
' GetColumnFa, and each source row becomes a column.
Option Strict Off

Imports Telerik.WinControls.UI
Imports Telerik.WinControls.UI.Docking
Imports System
Imports System.Globalization
Imports System.Runtime.InteropServices
Imports System.Data.Odbc
Imports System.Net.Mail
Imports Telerik.WinControls.Enumerations
Imports System.Security.Cryptography
Imports Telerik.WinControls.UI.Data
Imports Telerik.WinControls
Imports System.Windows.Forms
Imports Telerik.WinControls.Data
Imports Telerik.WinControls.UI.Localization
Imports Telerik.WinControls.Layouts
Imports Telerik.WinControls.UI.Export

Partial Public Class Dashboard
    Inherits RadForm

    Private Function TransposeTBLCurrency(table As DataTable) As DataTable
        Dim transposedTable As New DataTable
        Dim counter As Integer
        Try
            ' Runs to Rows.Count inclusive, which adds one extra column: column 0 holds the
            ' labels, so 3 source rows give 4 columns.
            For counter = 0 To table.Rows.Count
                transposedTable.Columns.Add(counter.ToString())
            Next
            For Each column As DataColumn In table.Columns
                transposedTable.Rows.Add(GetColumnFa(column.ColumnName))
            Next
            Dim cellText As String

            For rowIndex As Integer = 0 To table.Rows.Count - 1
                For colIndex As Integer = 0 To table.Columns.Count - 1
                    If colIndex <> 0 Then
                        ' Every column after the first is parsed with NumberStyles.Any and
                        ' formatted as N0 under the current culture, e.g. 1234.6 becomes 1,235.
                        cellText = Format(Double.Parse(table.Rows(rowIndex).Item(colIndex).ToString.Trim, Globalization.NumberStyles.Any), "N0")

                    Else
                        cellText = table.Rows(rowIndex).Item(colIndex).ToString
                    End If
                    ' The source column picks the target row, and the source row plus one picks
                    ' the target column, which skips the label column.
                    transposedTable.Rows(colIndex).Item(rowIndex + 1) = cellText

                Next

            Next

        Catch
            ' Any failure, such as a non-numeric cell, is only logged, and the partly filled table
            ' is still returned.
            Logwrite("err: Please See TransposeTBLCurrency Sub")
        End Try

        Return transposedTable
    End Function

End Class
