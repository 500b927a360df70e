' Stands in for Telerik UI for WinForms (not available here): ExportToExcelML, which writes a RadGridView as an XML Spreadsheet 2003 (ExcelML) file, and its ExcelML style types.
Imports System.Globalization
Imports System.Xml
Imports Telerik.WinControls.UI.Export.ExcelML

Namespace Telerik.WinControls.UI.Export.ExcelML
    Public Enum HorizontalAlignmentType
        Automatic
        Left
        Center
        Right
    End Enum

    Public Enum VerticalAlignmentType
        Automatic
        Top
        Center
        Bottom
    End Enum

    Public Enum InteriorPatternType
        None
        Solid
    End Enum

    Public Class AlignmentElement
        Public Property HorizontalAlignment As HorizontalAlignmentType
        Public Property VerticalAlignment As VerticalAlignmentType
    End Class

    Public Class InteriorStyleElement
        Public Property Color As Color
        Public Property Pattern As InteriorPatternType
    End Class

    Public Class FontStyleElement
        Public Property FontName As String
        Public Property Size As Single
        Public Property Bold As Boolean
        Public Property Color As Color
    End Class

    ''' <summary>The style of one written cell or custom row.</summary>
    Public Class SingleStyleElement
        Public ReadOnly Property AlignmentElement As New AlignmentElement
        Public ReadOnly Property InteriorStyle As New InteriorStyleElement
        Public ReadOnly Property FontStyle As New FontStyleElement

        ''' <summary>The Style element's content; equal content shares one style in the file.</summary>
        Friend Function Key() As String
            Dim hex = Function(c As Color) String.Format("#{0:X2}{1:X2}{2:X2}", c.R, c.G, c.B)
            Dim s = ""
            With AlignmentElement
                If .HorizontalAlignment <> 0 OrElse .VerticalAlignment <> 0 Then
                    s &= "<Alignment" & If(.HorizontalAlignment <> 0, " ss:Horizontal=""" & .HorizontalAlignment.ToString() & """", "") &
                        If(.VerticalAlignment <> 0, " ss:Vertical=""" & .VerticalAlignment.ToString() & """", "") & "/>"
                End If
            End With
            With FontStyle
                s &= "<Font" & If(.FontName Is Nothing, "", " ss:FontName=""" & System.Security.SecurityElement.Escape(.FontName) & """") &
                    If(.Size > 0, " ss:Size=""" & .Size.ToString(CultureInfo.InvariantCulture) & """", "") &
                    If(.Bold, " ss:Bold=""1""", "") & If(.Color.A > 0, " ss:Color=""" & hex(.Color) & """", "") & "/>"
            End With
            ' A colour with no pattern would not show, so a colour alone means a solid fill.
            If InteriorStyle.Color.A > 0 Then s &= "<Interior ss:Color=""" & hex(InteriorStyle.Color) & """ ss:Pattern=""Solid""/>"
            Return s
        End Function
    End Class

    ''' <summary>The value written into a cell.</summary>
    Public Class DataElement
        Public Property DataItem As Object
    End Class

    Public Class CellElement
        Public ReadOnly Property Data As New DataElement
        Friend Style As SingleStyleElement, MergeAcross As Integer
    End Class

    ''' <summary>One worksheet's table: its rows in order, with their height (0 = default).</summary>
    Public Class TableElement
        Friend ReadOnly Rows As New List(Of KeyValuePair(Of Integer, List(Of CellElement)))
    End Class

    Public Class ExcelTableCreatedEventArgs
        Inherits EventArgs
        Public ReadOnly Property SheetIndex As Integer
        Public ReadOnly Property ExcelTableElement As TableElement
        Friend Sub New(sheetIndex As Integer, table As TableElement)
            Me.SheetIndex = sheetIndex
            ExcelTableElement = table
        End Sub
    End Class

    Public Class ExcelCellFormattingEventArgs
        Inherits EventArgs
        ''' <summary>GetType(GridViewDataRowInfo) for data rows; another row type for the column-header row.</summary>
        Public ReadOnly Property GridRowInfoType As Type
        ''' <summary>Index of the grid row, -1 for the header row.</summary>
        Public ReadOnly Property GridRowIndex As Integer
        Public ReadOnly Property GridColumnIndex As Integer
        Public ReadOnly Property ExcelCellElement As CellElement
        Public ReadOnly Property ExcelStyleElement As SingleStyleElement
        Friend Sub New(rowType As Type, row As Integer, column As Integer, cell As CellElement)
            GridRowInfoType = rowType
            GridRowIndex = row
            GridColumnIndex = column
            ExcelCellElement = cell
            ExcelStyleElement = cell.Style
        End Sub
    End Class
End Namespace

Namespace Telerik.WinControls.UI.Export
    ''' <summary>
    ''' Only the larger row limit exists here, while Telerik's enum also offers _65536 for the older
    ''' sheet size.
    ''' </summary>
    Public Enum ExcelMaxRows
        _1048576 = 1048576
    End Enum

    ''' <summary>
    ''' Writes the grid's visible columns and all its rows to an ExcelML file: per sheet
    ''' ExcelTableCreated (custom rows go first), then the header row and the data rows, each cell
    ''' passing through ExcelCellFormatting. May run on a worker thread.
    ''' </summary>
    Public Class ExportToExcelML
        Private Const SS As String = "urn:schemas-microsoft-com:office:spreadsheet"
        Private ReadOnly grid As RadGridView
        Private columnCount As Integer

        Public Event ExcelTableCreated(sender As Object, e As ExcelTableCreatedEventArgs)
        Public Event ExcelCellFormatting(sender As Object, e As ExcelCellFormattingEventArgs)

        ''' <summary>When True, cells carry the grid's font, column alignment and the colours its CellFormatting gives.</summary>
        Public Property ExportVisualSettings As Boolean
        Public Property SheetMaxRows As ExcelMaxRows = ExcelMaxRows._1048576

        Public Sub New(grid As RadGridView)
            Me.grid = grid
        End Sub

        ''' <summary>Adds a row of the given height holding the values; the last value spans the
        ''' remaining columns. The returned style applies to the whole row.</summary>
        Public Function AddCustomExcelRow(table As TableElement, height As Integer, ParamArray values As Object()) As SingleStyleElement
            Dim style As New SingleStyleElement, cells As New List(Of CellElement)
            For Each v In values
                Dim c As New CellElement With {.Style = style}
                c.Data.DataItem = v
                cells.Add(c)
            Next
            If cells.Count > 0 Then cells(cells.Count - 1).MergeAcross = Math.Max(0, columnCount - cells.Count)
            table.Rows.Add(New KeyValuePair(Of Integer, List(Of CellElement))(height, cells))
            Return style
        End Function

        Public Sub RunExport(fileName As String)
            Dim cols = grid.Columns.Where(Function(c) c.IsVisible).ToList()
            columnCount = cols.Count
            Dim font = grid.Font, total = grid.RowCount, rowIndex = 0, sheets As New List(Of TableElement)
            Do
                Dim table As New TableElement
                RaiseEvent ExcelTableCreated(Me, New ExcelTableCreatedEventArgs(sheets.Count, table))
                sheets.Add(table)
                table.Rows.Add(New KeyValuePair(Of Integer, List(Of CellElement))(0, cols.Select(Function(c) Cell(GetType(GridViewTableHeaderRowInfo), -1, c, c.HeaderText, font, Nothing)).ToList()))
                Dim last = Math.Min(total, rowIndex + CInt(SheetMaxRows) - table.Rows.Count)
                For i = rowIndex To last - 1
                    Dim r = i, row = grid.Rows(r)
                    table.Rows.Add(New KeyValuePair(Of Integer, List(Of CellElement))(0, cols.Select(Function(c) Cell(GetType(GridViewDataRowInfo), r, c, row.Cells(c.View.Index).Value, font, row)).ToList()))
                Next
                rowIndex = last
            Loop While rowIndex < total
            Write(fileName, sheets, cols)
        End Sub

        Private Function Cell(rowType As Type, r As Integer, col As GridViewDataColumn, value As Object, font As Font, row As GridViewRowInfo) As CellElement
            Dim c As New CellElement With {.Style = New SingleStyleElement}
            c.Data.DataItem = If(IsDBNull(value), Nothing, value)
            If ExportVisualSettings Then
                c.Style.FontStyle.FontName = font.Name
                c.Style.FontStyle.Size = font.SizeInPoints
                c.Style.FontStyle.Bold = font.Bold OrElse row Is Nothing
                Dim a = CInt(col.TextAlignment)
                c.Style.AlignmentElement.HorizontalAlignment = If((a And &H111) <> 0, HorizontalAlignmentType.Left, If((a And &H222) <> 0, HorizontalAlignmentType.Center, HorizontalAlignmentType.Right))
                If row IsNot Nothing Then
                    Dim el = grid.FormatCell(New GridDataCellElement With {.RowIndex = r, .ColumnIndex = col.View.Index})
                    If el.Font IsNot Nothing Then
                        c.Style.FontStyle.FontName = el.Font.Name
                        c.Style.FontStyle.Size = el.Font.SizeInPoints
                        c.Style.FontStyle.Bold = el.Font.Bold
                    End If
                    If el.ForeColor.A > 0 Then c.Style.FontStyle.Color = el.ForeColor
                    If el.DrawFill AndAlso el.BackColor.A > 0 Then c.Style.InteriorStyle.Color = el.BackColor
                End If
            End If
            RaiseEvent ExcelCellFormatting(Me, New ExcelCellFormattingEventArgs(rowType, r, col.View.Index, c))
            Return c
        End Function

        Private Sub Write(fileName As String, sheets As List(Of TableElement), cols As List(Of GridViewDataColumn))
            Dim styles As New Dictionary(Of String, String)
            For Each t In sheets
                For Each row In t.Rows
                    For Each c In row.Value
                        Dim k = c.Style.Key()
                        If Not styles.ContainsKey(k) Then styles(k) = "s" & (styles.Count + 1)
                    Next
                Next
            Next
            Using w = XmlWriter.Create(fileName, New XmlWriterSettings With {.Indent = True})
                w.WriteStartDocument()
                w.WriteProcessingInstruction("mso-application", "progid=""Excel.Sheet""")
                w.WriteStartElement("", "Workbook", SS)
                w.WriteAttributeString("xmlns", "ss", Nothing, SS)
                w.WriteStartElement("", "Styles", SS)
                For Each s In styles
                    w.WriteRaw("<Style ss:ID=""" & s.Value & """>" & s.Key & "</Style>")
                Next
                w.WriteEndElement()
                For i = 0 To sheets.Count - 1
                    w.WriteStartElement("", "Worksheet", SS)
                    w.WriteAttributeString("ss", "Name", SS, "Sheet" & (i + 1))
                    w.WriteStartElement("", "Table", SS)
                    For Each col In cols
                        w.WriteStartElement("", "Column", SS)
                        w.WriteAttributeString("ss", "Width", SS, (col.View.Width * 0.75).ToString(CultureInfo.InvariantCulture))
                        w.WriteEndElement()
                    Next
                    For Each row In sheets(i).Rows
                        w.WriteStartElement("", "Row", SS)
                        If row.Key > 0 Then w.WriteAttributeString("ss", "Height", SS, row.Key.ToString())
                        For Each c In row.Value
                            w.WriteStartElement("", "Cell", SS)
                            w.WriteAttributeString("ss", "StyleID", SS, styles(c.Style.Key()))
                            If c.MergeAcross > 0 Then w.WriteAttributeString("ss", "MergeAcross", SS, c.MergeAcross.ToString())
                            Dim v = c.Data.DataItem
                            If v IsNot Nothing AndAlso Not IsDBNull(v) Then
                                w.WriteStartElement("", "Data", SS)
                                Dim num = TypeOf v Is Byte OrElse TypeOf v Is Short OrElse TypeOf v Is Integer OrElse TypeOf v Is Long OrElse TypeOf v Is Single OrElse TypeOf v Is Double OrElse TypeOf v Is Decimal
                                w.WriteAttributeString("ss", "Type", SS, If(num, "Number", "String"))
                                w.WriteString(If(num, Convert.ToString(v, CultureInfo.InvariantCulture), v.ToString()))
                                w.WriteEndElement()
                            End If
                            w.WriteEndElement()
                        Next
                        w.WriteEndElement()
                    Next
                    w.WriteEndElement()
                    If grid.RightToLeft = RightToLeft.Yes Then w.WriteRaw("<WorksheetOptions xmlns=""urn:schemas-microsoft-com:office:excel""><DisplayRightToLeft/></WorksheetOptions>")
                    w.WriteEndElement()
                Next
                w.WriteEndElement()
            End Using
        End Sub
    End Class
End Namespace
