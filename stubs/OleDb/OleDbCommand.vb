' Stands in for System.Data.OleDb.OleDbCommand and its parameters with the Jet 4.0 provider (not available under Mono): the Jet SQL is translated for SQLite and run through Mono.Data.Sqlite.
Imports System.Text.RegularExpressions
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    ' Parameters bind by position, whatever their names, as in OleDb: only the values are kept.
    Public Class OleDbParameterCollection
        Inherits List(Of Object)

        Public Sub AddWithValue(parameterName As String, value As Object)
            Add(value)
        End Sub
    End Class

    Public Class OleDbCommand
        Implements IDisposable

        Friend ReadOnly CommandText As String
        Friend ReadOnly Connection As OleDbConnection
        Public ReadOnly Property Parameters As New OleDbParameterCollection

        Public Sub New(cmdText As String, connection As OleDbConnection)
            CommandText = cmdText
            Me.Connection = connection
        End Sub

        Public Function ExecuteNonQuery() As Integer
            If Connection.State <> ConnectionState.Open Then Throw New InvalidOperationException("ExecuteNonQuery requires an open connection.")
            Using c = ToSqlite()
                Return c.ExecuteNonQuery()
            End Using
        End Function

        ' The SQLite command: TOP n becomes LIMIT n, the AutoNumber reseed
        ' "ALTER TABLE t ALTER COLUMN c COUNTER(seed,step)" sets t's sequence, and every ? or
        ' @name marker becomes @p1, @p2 ... bound to the parameters in their order.
        Friend Function ToSqlite() As SqliteCommand
            Dim sql = CommandText
            Dim m = Regex.Match(sql, "^\s*ALTER\s+TABLE\s+(\w+)\s+ALTER\s+COLUMN\s+\w+\s+COUNTER\s*\(\s*(\d+)", RegexOptions.IgnoreCase)
            If m.Success Then sql = "UPDATE sqlite_sequence SET seq=" & (CLng(m.Groups(2).Value) - 1) & " WHERE name='" & m.Groups(1).Value & "'"
            m = Regex.Match(sql, "^(\s*SELECT\s+)TOP\s+(\d+)\s+(.*?)[\s;]*$", RegexOptions.IgnoreCase Or RegexOptions.Singleline)
            If m.Success Then sql = m.Groups(1).Value & m.Groups(3).Value & " LIMIT " & m.Groups(2).Value
            Dim n = 0
            sql = Regex.Replace(sql, "'[^']*'|""[^""]*""|\[[^\]]*\]|\?|@\w+",
                                Function(x)
                                    If x.Value(0) <> "?"c AndAlso x.Value(0) <> "@"c Then Return x.Value
                                    n += 1
                                    Return "@p" & n
                                End Function)
            Dim c As New SqliteCommand(sql, Connection.Db)
            For i = 0 To Parameters.Count - 1
                c.Parameters.AddWithValue("@p" & (i + 1), Parameters(i))
            Next
            Return c
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class

End Namespace
