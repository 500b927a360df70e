' Sets up the Dashboard form's shared data-access state (one OleDb connection to an Access
' database in the startup folder, two adapter/dataset pairs, per-index flag arrays) along with the
' designer constructor and disposal.
Imports System.Data.OleDb

Partial Public Class Dashboard
    Inherits Telerik.WinControls.UI.RadForm

    ''' <summary>
    ''' Field initializers run in declaration order, so this string must stay above the connection
    ''' field that is built from it.
    ''' </summary>
    Dim strCon As String = _
    "Provider = Microsoft.jet.OLEDB.4.0;Data Source = " & System.Windows.Forms.Application.StartupPath & "\ndata.mdb;Jet OLEDB:Database Password=YOUR_DB_PASSWORD;"
    Dim con As OleDbConnection = New OleDbConnection(strCon)
    Dim da As OleDbDataAdapter = New OleDbDataAdapter()
    Dim ds As DataSet = New DataSet()
    Dim Companies_da As OleDbDataAdapter = New OleDbDataAdapter()
    Dim Companies_ds As DataSet = New DataSet()
    Dim helpTitleButton As New Telerik.WinControls.UI.RadButtonElement()
    Dim shamsi As New shamsidate()
    Dim ExportParamObj As New ExportSerializeObj()
    ''' <summary>
    ''' Boolean(14) gives fifteen elements, indices 0 through 14, all starting False.
    ''' </summary>
    Dim CellFormattingSubName_error() As Boolean = New Boolean(14) {}
    Dim UI_GridFormatting_active() As Boolean = New Boolean(14) {}

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Placed in Finally so base disposal still runs if disposing the components throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer

End Class
