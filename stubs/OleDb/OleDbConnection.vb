' Stands in for System.Data.OleDb.OleDbConnection with the Jet 4.0 provider (not available under Mono): a database file opens as SQLite, an "Excel 8.0" workbook is read by ExcelDataReader.
Imports System.IO
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public Class OleDbConnection
        Implements IDisposable

        ' The SQLite connection, or Nothing for an Excel workbook.
        Friend ReadOnly Db As SqliteConnection
        Friend ReadOnly FilePath As String
        Private sheetOpen As Boolean

        ' Reads "Data Source" and "Extended Properties" of a Jet connection string; the provider and
        ' the Jet password are not used.
        Public Sub New(connectionString As String)
            Dim excel = False
            For Each part In connectionString.Split(";"c)
                Dim i = part.IndexOf("="c)
                If i < 0 Then Continue For
                Dim key = part.Substring(0, i).Trim().ToLowerInvariant(), value = part.Substring(i + 1).Trim()
                If key = "data source" Then FilePath = value
                If key = "extended properties" Then excel = value.StartsWith("Excel", StringComparison.OrdinalIgnoreCase)
            Next
            If Path.DirectorySeparatorChar <> "\"c Then FilePath = FilePath.Replace("\"c, "/"c)
            If Not excel Then Db = New SqliteConnection("Data Source=" & FilePath & ";FailIfMissing=True")
        End Sub

        Public ReadOnly Property State As ConnectionState
            Get
                If Db IsNot Nothing Then Return Db.State
                Return If(sheetOpen, ConnectionState.Open, ConnectionState.Closed)
            End Get
        End Property

        ' Throws on an open connection, as OleDb does.
        Public Sub Open()
            If State <> ConnectionState.Closed Then Throw New InvalidOperationException("The connection is already open.")
            If Db IsNot Nothing Then
                Db.Open()
            ElseIf File.Exists(FilePath) Then
                sheetOpen = True
            Else
                Throw New FileNotFoundException("Could not find file '" & FilePath & "'.", FilePath)
            End If
        End Sub

        Public Sub Close()
            If Db IsNot Nothing Then Db.Close()
            sheetOpen = False
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            Close()
        End Sub
    End Class

End Namespace
