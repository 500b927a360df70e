' Stands in for System.Data.OleDb.OleDbDataAdapter with the Jet 4.0 provider (not available under Mono): Fill runs the command on SQLite, or reads "select * from [name$]" from an Excel workbook.
Imports System.IO
Imports System.Text.RegularExpressions
Imports ExcelDataReader
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    ' Fill opens and closes a closed connection itself. A statement that returns no rows
    ' (INSERT, UPDATE, DELETE) is run and adds no table.
    Public Class OleDbDataAdapter
        Public Property SelectCommand As OleDbCommand

        Public Sub New()
        End Sub

        Public Sub New(selectCommandText As String, selectConnection As OleDbConnection)
            SelectCommand = New OleDbCommand(selectCommandText, selectConnection)
        End Sub

        Public Sub New(selectCommand As OleDbCommand)
            Me.SelectCommand = selectCommand
        End Sub

        Public Function Fill(dataSet As DataSet, srcTable As String) As Integer
            If SelectCommand.Connection.Db Is Nothing Then
                Return Fill(If(dataSet.Tables(srcTable), dataSet.Tables.Add(srcTable)))
            End If
            Using c = SelectCommand.ToSqlite(), a As New SqliteDataAdapter(c)
                Return a.Fill(dataSet, srcTable)
            End Using
        End Function

        Public Function Fill(dataSet As DataSet) As Integer
            Return Fill(dataSet, "Table")
        End Function

        Public Function Fill(dataTable As DataTable) As Integer
            If SelectCommand.Connection.Db Is Nothing Then Return FillSheet(dataTable)
            Using c = SelectCommand.ToSqlite(), a As New SqliteDataAdapter(c)
                Return a.Fill(dataTable)
            End Using
        End Function

        ' Jet's Excel 8.0 reading: the named sheet (any case), its first row as the column names
        ' (F1, F2 ... where blank), blank cells as DBNull. The format is told from the content.
        Private Function FillSheet(dataTable As DataTable) As Integer
            Dim con = SelectCommand.Connection
            Dim m = Regex.Match(SelectCommand.CommandText, "^\s*select\s+\*\s+from\s+\[(.+)\$\]\s*$", RegexOptions.IgnoreCase)
            If Not m.Success Then Throw New InvalidOperationException("Not a sheet query: " & SelectCommand.CommandText)
            Dim wasClosed = con.State = ConnectionState.Closed
            If wasClosed Then con.Open()
            Try
                Using s = File.Open(con.FilePath, FileMode.Open, FileAccess.Read, FileShare.ReadWrite), r = ExcelReaderFactory.CreateReader(s)
                    Do
                        If Not String.Equals(r.Name, m.Groups(1).Value, StringComparison.OrdinalIgnoreCase) Then Continue Do
                        Dim added = 0
                        If r.Read() AndAlso dataTable.Columns.Count = 0 Then
                            For i = 0 To r.FieldCount - 1
                                Dim name = If(r.GetValue(i), "").ToString()
                                dataTable.Columns.Add(If(name = "", "F" & (i + 1), name), GetType(Object))
                            Next
                        End If
                        While r.Read()
                            Dim row = dataTable.NewRow()
                            For i = 0 To Math.Min(r.FieldCount, dataTable.Columns.Count) - 1
                                row(i) = If(r.GetValue(i), DBNull.Value)
                            Next
                            dataTable.Rows.Add(row)
                            added += 1
                        End While
                        Return added
                    Loop While r.NextResult()
                End Using
                Throw New InvalidOperationException("'" & m.Groups(1).Value & "$' is not a valid name.")
            Finally
                If wasClosed Then con.Close()
            End Try
        End Function
    End Class

End Namespace
