' Stands in for Telerik UI for WinForms (not available here): RadGridView with its rows, columns, cells and cell elements, drawn by a DataGridView in virtual mode over the bound DataTable.
Imports System.ComponentModel

Namespace Telerik.WinControls
    ''' <summary>Look of one drawn cell. Empty colours and a Nothing font mean the grid's own.</summary>
    Public Class VisualElement
        Public Property BackColor As Color
        Public Property ForeColor As Color
        Public Property Font As Font
        Public Shared ReadOnly FontProperty As New RadProperty

        ''' <summary>Drops the value set on this element, so the grid's own shows again.</summary>
        Public Sub ResetValue(ByVal [property] As RadProperty, ByVal flags As ValueResetFlags)
            ' Only the font can be reset here, and the flags are ignored, while Telerik's
            ' ResetValue clears the local value of whatever property it is given.
            If [property] Is FontProperty Then Font = Nothing
        End Sub
    End Class

    ''' <summary>Names one property of an element, for ResetValue.</summary>
    Public NotInheritable Class RadProperty
    End Class

    Public Enum ValueResetFlags
        Local = 1
    End Enum
End Namespace

Namespace Telerik.WinControls.UI
    Public Class LightVisualElement
        Inherits VisualElement
        ''' <summary>BackColor is painted only while this is True.</summary>
        Public Property DrawFill As Boolean
        Public Property Image As Image
        Public Property ImageAlignment As ContentAlignment = ContentAlignment.MiddleLeft
    End Class

    ''' <summary>The element of one shown cell. The grid keeps one per position, so what a
    ''' handler sets stays until it is set again. Value is what the cell shows.</summary>
    Public Class GridDataCellElement
        Inherits LightVisualElement
        Public Property RowIndex As Integer
        Public Property ColumnIndex As Integer
        Public Property Value As Object
    End Class

    Public Class TableViewDefinition
    End Class

    Public Class CellFormattingEventArgs
        Inherits EventArgs
        Public ReadOnly Property CellElement As GridDataCellElement
        Public ReadOnly Property Row As GridViewRowInfo
        Public Sub New(element As GridDataCellElement, row As GridViewRowInfo)
            CellElement = element
            Me.Row = row
        End Sub
        Public ReadOnly Property RowIndex As Integer
            Get
                Return CellElement.RowIndex
            End Get
        End Property
        Public ReadOnly Property ColumnIndex As Integer
            Get
                Return CellElement.ColumnIndex
            End Get
        End Property
    End Class

    Public Class GridViewCellEventArgs
        Inherits EventArgs
        Public ReadOnly Property RowIndex As Integer
        Public ReadOnly Property ColumnIndex As Integer
        Public Sub New(rowIndex As Integer, columnIndex As Integer)
            Me.RowIndex = rowIndex
            Me.ColumnIndex = columnIndex
        End Sub
    End Class

    ''' <summary>One cell of a bound row: Value reads and writes the DataRow; Tag and ReadOnly are kept here.</summary>
    Public Class GridViewCellInfo
        Private ReadOnly dataRow As DataRow, column As Integer
        Friend Sub New(dataRow As DataRow, column As Integer)
            Me.dataRow = dataRow
            Me.column = column
        End Sub
        Public Property Tag As Object
        Public Property [ReadOnly] As Boolean
        Public Property Value As Object
            Get
                If dataRow.RowState = DataRowState.Deleted OrElse dataRow.RowState = DataRowState.Detached Then Return Nothing
                Return dataRow(column)
            End Get
            Friend Set(v As Object)
                dataRow(column) = If(v, DBNull.Value)
            End Set
        End Property
    End Class

    Public Class GridViewRowInfo
        Friend ReadOnly Grid As RadGridView, DataRow As DataRow
        Private ReadOnly cellInfos As GridViewCellInfo()
        Private pinned As Boolean
        Friend Sub New(grid As RadGridView, dataRow As DataRow)
            Me.Grid = grid
            Me.DataRow = dataRow
            ReDim cellInfos(If(dataRow Is Nothing, 0, dataRow.Table.Columns.Count) - 1)
        End Sub
        Public ReadOnly Property Cells(index As Integer) As GridViewCellInfo
            Get
                If cellInfos(index) Is Nothing Then cellInfos(index) = New GridViewCellInfo(DataRow, index)
                Return cellInfos(index)
            End Get
        End Property
        ''' <summary>A pinned row stays at the top while the grid scrolls.</summary>
        Public Property IsPinned As Boolean
            Get
                Return pinned
            End Get
            Set(value As Boolean)
                pinned = value
                Grid.SyncRows()
            End Set
        End Property
    End Class

    Public Class GridViewDataRowInfo
        Inherits GridViewRowInfo
        Friend Sub New(grid As RadGridView, dataRow As DataRow)
            MyBase.New(grid, dataRow)
        End Sub
    End Class

    ''' <summary>The column-header row, as named to the exporter's events.</summary>
    Friend Class GridViewTableHeaderRowInfo
        Inherits GridViewRowInfo
        Friend Sub New()
            MyBase.New(Nothing, Nothing)
        End Sub
    End Class

    Public Class GridViewRowCollection
        Private ReadOnly grid As RadGridView
        Friend Sub New(grid As RadGridView)
            Me.grid = grid
        End Sub
        Default Public ReadOnly Property Item(index As Integer) As GridViewDataRowInfo
            Get
                Return grid.RowAt(index)
            End Get
        End Property
    End Class

    ''' <summary>One column of the bound table, shown by one DataGridView column.</summary>
    Public Class GridViewDataColumn
        Friend ReadOnly Grid As RadGridView, View As DataGridViewColumn
        Private header As String, minimum As Integer, visible As Boolean = True, align As ContentAlignment = ContentAlignment.MiddleLeft
        Friend Sub New(grid As RadGridView, view As DataGridViewColumn)
            Me.Grid = grid
            Me.View = view
            header = view.HeaderText
        End Sub
        Public Property HeaderText As String
            Get
                Return header
            End Get
            Set(value As String)
                header = value
                View.HeaderText = value
            End Set
        End Property
        Public Property MinWidth As Integer
            Get
                Return minimum
            End Get
            Set(value As Integer)
                minimum = value
                View.Width = Math.Max(View.Width, Math.Max(2, value))
                View.MinimumWidth = Math.Max(2, value)
            End Set
        End Property
        Public Property IsVisible As Boolean
            Get
                Return visible
            End Get
            Set(value As Boolean)
                visible = value
                View.Visible = value
            End Set
        End Property
        ''' <summary>Alignment of the cell text; may be set from any thread (the export worker does).</summary>
        Public Property TextAlignment As ContentAlignment
            Get
                Return align
            End Get
            Set(value As ContentAlignment)
                align = value
                Grid.Repaint()
            End Set
        End Property
    End Class

    Public Class GridViewTemplate
        Implements ISupportInitialize
        Private ReadOnly grid As RadGridView
        Friend Sub New(grid As RadGridView)
            Me.grid = grid
        End Sub
        Public ReadOnly Property Columns As New List(Of GridViewDataColumn)
        ''' <summary>
        ''' Of these settings, this stub reads only AllowEditRow, in the edit check. The rest are
        ''' only stored, while in Telerik each one turns its feature on or off.
        ''' </summary>
        Public Property AllowAddNewRow As Boolean = True
        Public Property AllowEditRow As Boolean = True
        Public Property AllowDeleteRow As Boolean = True
        Public Property AllowColumnReorder As Boolean = True
        Public Property AllowDragToGroup As Boolean = True
        Public Property AllowCellContextMenu As Boolean = True
        Public Property AllowColumnChooser As Boolean = True
        Public Property EnableGrouping As Boolean = True
        Public Property EnableSorting As Boolean = True
        Public Property ShowFilteringRow As Boolean
        Public Property ViewDefinition As TableViewDefinition
        Public Property ShowColumnHeaders As Boolean
            Get
                Return grid.View.ColumnHeadersVisible
            End Get
            Set(value As Boolean)
                grid.View.ColumnHeadersVisible = value
            End Set
        End Property
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>
    ''' Grid bound to a DataTable. Columns and rows are read from the table itself, so they are
    ''' there right after DataSource is set, shown or not, and rows the code inserts into the
    ''' table later appear. CellFormatting is raised for each data cell as it is drawn.
    ''' </summary>
    Public Class RadGridView
        Inherits Control
        Implements ISupportInitialize

        Public Event CellFormatting(sender As Object, e As CellFormattingEventArgs)
        Public Event CellClick(sender As Object, e As GridViewCellEventArgs)
        Public Event CellDoubleClick(sender As Object, e As GridViewCellEventArgs)

        Friend ReadOnly View As New DataGridView
        Private table As DataTable
        Private ReadOnly rowInfos As New Dictionary(Of DataRow, GridViewDataRowInfo)
        Private ReadOnly elements As New Dictionary(Of Long, GridDataCellElement)
        Private current As GridViewRowInfo

        Public ReadOnly Property MasterTemplate As GridViewTemplate
        Public ReadOnly Property Rows As GridViewRowCollection
        ''' <summary>
        ''' ThemeName and ShowGroupPanel are only stored here, while Telerik applies the theme and
        ''' shows or hides the group panel above the grid.
        ''' </summary>
        Public Property ThemeName As String
        Public Property [ReadOnly] As Boolean
        Public Property ShowGroupPanel As Boolean = True

        Public Sub New()
            MasterTemplate = New GridViewTemplate(Me)
            Rows = New GridViewRowCollection(Me)
            With View
                .Dock = DockStyle.Fill
                .VirtualMode = True
                .AllowUserToAddRows = False
                .AllowUserToDeleteRows = False
                .RowHeadersVisible = False
                .BackgroundColor = SystemColors.Window
                .GridColor = Color.Gainsboro
                .ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.AutoSize
            End With
            Controls.Add(View)
            AddHandler View.CellValueNeeded, Sub(s, e) e.Value = RowAt(e.RowIndex).Cells(e.ColumnIndex).Value
            AddHandler View.CellValuePushed, AddressOf View_CellValuePushed
            AddHandler View.CellBeginEdit, Sub(s, e) e.Cancel = [ReadOnly] OrElse Not MasterTemplate.AllowEditRow OrElse RowAt(e.RowIndex).Cells(e.ColumnIndex).ReadOnly
            AddHandler View.CellFormatting, AddressOf View_CellFormatting
            AddHandler View.CellPainting, AddressOf View_CellPainting
            AddHandler View.CellClick, Sub(s, e)
                                           RaiseEvent CellClick(Me, New GridViewCellEventArgs(e.RowIndex, e.ColumnIndex))
                                           If e.RowIndex >= 0 AndAlso e.ColumnIndex >= 0 Then View.InvalidateCell(e.ColumnIndex, e.RowIndex)
                                       End Sub
            AddHandler View.CellDoubleClick, Sub(s, e) RaiseEvent CellDoubleClick(Me, New GridViewCellEventArgs(e.RowIndex, e.ColumnIndex))
        End Sub

        ''' <summary>The cells and headers take the grid's font (Mono's DataGridView does not follow it by itself).</summary>
        Protected Overrides Sub OnFontChanged(e As EventArgs)
            MyBase.OnFontChanged(e)
            View.DefaultCellStyle.Font = Font
            View.ColumnHeadersDefaultCellStyle.Font = Font
        End Sub

        Public ReadOnly Property Columns As List(Of GridViewDataColumn)
            Get
                Return MasterTemplate.Columns
            End Get
        End Property

        ''' <summary>A DataTable or Nothing. Every column of the table becomes a grid column.</summary>
        Public Property DataSource As Object
            Get
                Return table
            End Get
            Set(value As Object)
                If table IsNot Nothing Then
                    RemoveHandler table.RowChanged, AddressOf TableChanged
                    RemoveHandler table.RowDeleted, AddressOf TableChanged
                    RemoveHandler table.TableCleared, AddressOf TableChanged
                End If
                table = TryCast(value, DataTable)
                SyncLock rowInfos
                    rowInfos.Clear()
                End SyncLock
                elements.Clear()
                current = Nothing
                View.RowCount = 0
                View.Columns.Clear()
                Columns.Clear()
                If table IsNot Nothing Then
                    For Each dc As DataColumn In table.Columns
                        ' Every column here is a plain text column with sorting turned off,
                        ' whatever the data type of the table column. Telerik generates typed
                        ' columns, such as check box columns for Boolean data, and sorts on a
                        ' header click when sorting is enabled.
                        Dim vc As New DataGridViewTextBoxColumn With {.Name = dc.ColumnName, .HeaderText = dc.ColumnName, .SortMode = DataGridViewColumnSortMode.NotSortable}
                        View.Columns.Add(vc)
                        Columns.Add(New GridViewDataColumn(Me, vc))
                    Next
                    AddHandler table.RowChanged, AddressOf TableChanged
                    AddHandler table.RowDeleted, AddressOf TableChanged
                    AddHandler table.TableCleared, AddressOf TableChanged
                End If
                SyncRows()
            End Set
        End Property

        Public ReadOnly Property RowCount As Integer
            Get
                Return If(table Is Nothing, 0, table.Rows.Count)
            End Get
        End Property

        Public Property CurrentRow As GridViewRowInfo
            Get
                Return current
            End Get
            Set(value As GridViewRowInfo)
                current = value
                Try
                    Dim i = table.Rows.IndexOf(value.DataRow)
                    Dim c = View.Columns.GetFirstColumn(DataGridViewElementStates.Visible)
                    If i >= 0 AndAlso i < View.RowCount AndAlso c IsNot Nothing Then View.CurrentCell = View(c.Index, i)
                Catch
                End Try
            End Set
        End Property

        ''' <summary>The element of the cell that has the focus, or Nothing.</summary>
        Public ReadOnly Property CurrentCell As GridDataCellElement
            Get
                Dim c = View.CurrentCell
                Return If(c Is Nothing, Nothing, ElementAt(c.RowIndex, c.ColumnIndex))
            End Get
        End Property

        Public Sub BestFitColumns()
            Try
                View.AutoResizeColumns(DataGridViewAutoSizeColumnsMode.AllCells)
            Catch
            End Try
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        Friend Function RowAt(index As Integer) As GridViewDataRowInfo
            Dim dr = table.Rows(index)
            SyncLock rowInfos
                Dim r As GridViewDataRowInfo = Nothing
                If Not rowInfos.TryGetValue(dr, r) Then
                    r = New GridViewDataRowInfo(Me, dr)
                    rowInfos(dr) = r
                End If
                Return r
            End SyncLock
        End Function

        Private Function ElementAt(row As Integer, col As Integer) As GridDataCellElement
            Dim key = (CLng(row) << 32) Or col
            Dim el As GridDataCellElement = Nothing
            If Not elements.TryGetValue(key, el) Then
                el = New GridDataCellElement With {.RowIndex = row, .ColumnIndex = col}
                elements(key) = el
            End If
            Return el
        End Function

        ''' <summary>Raises CellFormatting for one cell on a given element and returns it.</summary>
        Friend Function FormatCell(el As GridDataCellElement) As GridDataCellElement
            Dim row = RowAt(el.RowIndex)
            el.Value = row.Cells(el.ColumnIndex).Value
            RaiseEvent CellFormatting(Me, New CellFormattingEventArgs(el, row))
            Return el
        End Function

        Private Sub TableChanged(sender As Object, e As EventArgs)
            If InvokeRequired Then BeginInvoke(New MethodInvoker(AddressOf SyncRows)) Else SyncRows()
        End Sub

        ''' <summary>Brings the drawn rows in line with the table and the pinned rows.</summary>
        Friend Sub SyncRows()
            View.RowCount = If(View.ColumnCount = 0, 0, RowCount)
            SyncLock rowInfos
                For Each p In rowInfos
                    If Not p.Value.IsPinned Then Continue For
                    Dim i = table.Rows.IndexOf(p.Key)
                    ' A frozen DataGridView row also freezes every row above it and stays where it
                    ' is, so pinning row 5 here fixes rows 0 to 5 in place. Telerik instead moves
                    ' a pinned row into a pinned area at the top. This loop never sets Frozen back
                    ' to False when IsPinned is turned off.
                    If i >= 0 AndAlso i < View.RowCount Then View.Rows(i).Frozen = True
                Next
            End SyncLock
            View.Invalidate()
        End Sub

        Friend Sub Repaint()
            If IsHandleCreated Then BeginInvoke(New MethodInvoker(AddressOf View.Invalidate))
        End Sub

        Private Sub View_CellValuePushed(sender As Object, e As DataGridViewCellValueEventArgs)
            Try
                Dim v = e.Value
                If (v Is Nothing OrElse v.ToString() = "") AndAlso table.Columns(e.ColumnIndex).DataType IsNot GetType(String) Then v = DBNull.Value
                RowAt(e.RowIndex).Cells(e.ColumnIndex).Value = v
            Catch
                ' A value the column's type cannot take is dropped; the cell shows the old one.
            End Try
        End Sub

        Private Sub View_CellFormatting(sender As Object, e As DataGridViewCellFormattingEventArgs)
            If e.RowIndex < 0 OrElse e.ColumnIndex < 0 OrElse e.RowIndex >= RowCount Then Return
            e.CellStyle.Alignment = CType(CInt(Columns(e.ColumnIndex).TextAlignment), DataGridViewContentAlignment)
            Dim el = FormatCell(ElementAt(e.RowIndex, e.ColumnIndex))
            If el.Font IsNot Nothing Then e.CellStyle.Font = el.Font
            ' Mono leaves out text taller than its row, so a row grows to its largest font.
            Dim need = e.CellStyle.Font.Height + 6, r = e.RowIndex
            If need > View.Rows(r).Height AndAlso IsHandleCreated Then BeginInvoke(New MethodInvoker(Sub() If r < View.RowCount AndAlso View.Rows(r).Height < need Then View.Rows(r).Height = need))
            If el.ForeColor.A > 0 Then e.CellStyle.ForeColor = el.ForeColor
            If el.DrawFill AndAlso el.BackColor.A > 0 Then e.CellStyle.BackColor = el.BackColor
            e.Value = If(el.Value Is Nothing OrElse IsDBNull(el.Value), "", el.Value.ToString())
            e.FormattingApplied = True
        End Sub

        Private Sub View_CellPainting(sender As Object, e As DataGridViewCellPaintingEventArgs)
            Dim el As GridDataCellElement = Nothing
            If e.RowIndex < 0 OrElse e.ColumnIndex < 0 OrElse Not elements.TryGetValue((CLng(e.RowIndex) << 32) Or e.ColumnIndex, el) OrElse el.Image Is Nothing Then Return
            e.Paint(e.ClipBounds, DataGridViewPaintParts.All)
            Dim b = e.CellBounds, img = el.Image
            Dim h = Math.Min(img.Height, b.Height - 2), w = img.Width * h \ Math.Max(1, img.Height)
            Dim a = CInt(el.ImageAlignment)
            Dim x = If((a And &H111) <> 0, b.X + 2, If((a And &H222) <> 0, b.X + (b.Width - w) \ 2, b.Right - w - 2))
            Dim y = If(a < &H10, b.Y + 1, If(a < &H100, b.Y + (b.Height - h) \ 2, b.Bottom - h - 1))
            e.Graphics.DrawImage(img, x, y, w, h)
            e.Handled = True
        End Sub
    End Class

    Public Class RadMultiColumnComboBox
        Inherits Control
        Implements ISupportInitialize
        ''' <summary>The grid of the drop-down part.</summary>
        Public ReadOnly Property EditorControl As New RadGridView
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace
