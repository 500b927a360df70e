' Stands in for Telerik UI for WinForms (not available here): RadPrintDocument, which prints a RadGridView as a table under page headers and footers, and RadPrintPreviewDialog, which shows its pages.
Imports System.Drawing.Printing

Namespace Telerik.WinControls.UI
    ''' <summary>
    ''' Prints the visible columns and all rows of AssociatedObject (a RadGridView) page by page,
    ''' each cell as the grid's CellFormatting shows it. Each page has a header band of
    ''' HeaderHeight with three text slots and a footer band with two; "[Logo]" in a slot draws Logo.
    ''' </summary>
    Public Class RadPrintDocument
        Inherits PrintDocument
        Public Property AssociatedObject As Object
        Public Property HeaderHeight As Integer = 30
        Public Property HeaderFont As Font
        Public Property FooterFont As Font
        Public Property Logo As Image
        Public Property LeftHeader As String
        Public Property MiddleHeader As String
        Public Property RightHeader As String
        Public Property LeftFooter As String
        Public Property RightFooter As String
        Private nextRow As Integer, pageMargins As New Margins(100, 100, 100, 100)

        ''' <summary>Kept here too: Mono cannot read the page settings' margins with no printer installed.</summary>
        Public Property Margins As Margins
            Get
                Return pageMargins
            End Get
            Set(value As Margins)
                pageMargins = value
                DefaultPageSettings.Margins = value
            End Set
        End Property

        Protected Overrides Sub OnBeginPrint(e As PrintEventArgs)
            nextRow = 0
            MyBase.OnBeginPrint(e)
        End Sub

        Protected Overrides Sub OnPrintPage(e As PrintPageEventArgs)
            MyBase.OnPrintPage(e)
            Dim g = e.Graphics, b = e.MarginBounds
            Dim hf = If(HeaderFont, Control.DefaultFont), ff = If(FooterFont, hf)
            Dim hb As New Rectangle(b.X, b.Y, b.Width, HeaderHeight)
            Band(g, hb, hf, {LeftHeader, MiddleHeader, RightHeader})
            Dim fh = CInt(ff.GetHeight(g)) + 4
            Dim fb As New Rectangle(b.X, b.Bottom - fh, b.Width, fh)
            Band(g, fb, ff, {LeftFooter, Nothing, RightFooter})
            Dim grid = TryCast(AssociatedObject, RadGridView)
            If grid Is Nothing Then Return
            Dim cols = grid.Columns.Where(Function(c) c.IsVisible).ToList()
            If cols.Count = 0 Then Return
            Dim rtl = grid.RightToLeft = RightToLeft.Yes, total = cols.Sum(Function(c) c.View.Width)
            ' Column rectangles share the page width in proportion to the grid's column widths,
            ' laid out from the right when the grid is right-to-left.
            Dim xs As New List(Of Integer), ws As New List(Of Integer), acc = 0
            For Each c In cols
                Dim w = c.View.Width * b.Width \ total
                xs.Add(If(rtl, b.Right - acc - w, b.X + acc))
                ws.Add(w)
                acc += w
            Next
            Dim font = grid.Font, rh = CInt(font.GetHeight(g)) + 6, y = hb.Bottom + 6
            Using bold As New Font(font, FontStyle.Bold), sf As New StringFormat(StringFormatFlags.NoWrap) With {.LineAlignment = StringAlignment.Center, .Trimming = StringTrimming.EllipsisCharacter}
                If rtl Then sf.FormatFlags = sf.FormatFlags Or StringFormatFlags.DirectionRightToLeft
                For i = 0 To cols.Count - 1
                    Dim r As New Rectangle(xs(i), y, ws(i), rh)
                    g.FillRectangle(Brushes.Gainsboro, r)
                    g.DrawRectangle(Pens.Gray, r)
                    sf.Alignment = StringAlignment.Center
                    g.DrawString(cols(i).HeaderText, bold, Brushes.Black, r, sf)
                Next
                y += rh
                Dim first = True
                Do While nextRow < grid.RowCount AndAlso (first OrElse y + rh <= fb.Y - 6)
                    For i = 0 To cols.Count - 1
                        Dim r As New Rectangle(xs(i), y, ws(i), rh)
                        Dim el = grid.FormatCell(New GridDataCellElement With {.RowIndex = nextRow, .ColumnIndex = cols(i).View.Index})
                        If el.DrawFill AndAlso el.BackColor.A > 0 Then
                            Using br As New SolidBrush(el.BackColor)
                                g.FillRectangle(br, r)
                            End Using
                        End If
                        g.DrawRectangle(Pens.Gray, r)
                        Dim a = CInt(cols(i).TextAlignment)
                        sf.Alignment = If((a And &H111) <> 0, StringAlignment.Near, If((a And &H222) <> 0, StringAlignment.Center, StringAlignment.Far))
                        Using br As New SolidBrush(If(el.ForeColor.A > 0, el.ForeColor, Color.Black))
                            g.DrawString(If(el.Value Is Nothing OrElse IsDBNull(el.Value), "", el.Value.ToString()), If(el.Font, font), br, Rectangle.Inflate(r, -2, 0), sf)
                        End Using
                    Next
                    nextRow += 1
                    y += rh
                    first = False
                Loop
            End Using
            e.HasMorePages = nextRow < grid.RowCount
        End Sub

        ''' <summary>Draws the left, middle and right slots of a header or footer band.</summary>
        Private Sub Band(g As Graphics, r As Rectangle, font As Font, texts As String())
            For i = 0 To 2
                If String.IsNullOrEmpty(texts(i)) Then Continue For
                If texts(i) = "[Logo]" Then
                    If Logo Is Nothing Then Continue For
                    Dim h = Math.Min(r.Height, Logo.Height), w = Logo.Width * h \ Math.Max(1, Logo.Height)
                    g.DrawImage(Logo, If(i = 0, r.X, If(i = 1, r.X + (r.Width - w) \ 2, r.Right - w)), r.Y + (r.Height - h) \ 2, w, h)
                Else
                    Using sf As New StringFormat With {.Alignment = CType(i, StringAlignment), .LineAlignment = StringAlignment.Center}
                        g.DrawString(texts(i), font, Brushes.Black, r, sf)
                    End Using
                End If
            Next
        End Sub

        ''' <summary>Runs the document into page images (hundredths of an inch as pixels), with no printer involved.</summary>
        Friend Function RenderPages() As List(Of Bitmap)
            Dim pages As New List(Of Bitmap), w = 827, h = 1169
            ' With no printer installed, Mono's paper size lookup does not return; A4 is used then.
            If PrinterSettings.InstalledPrinters.Count > 0 Then
                w = DefaultPageSettings.PaperSize.Width
                h = DefaultPageSettings.PaperSize.Height
                If DefaultPageSettings.Landscape Then
                    Dim t = w : w = h : h = t
                End If
            End If
            Dim m = Margins
            OnBeginPrint(New PrintEventArgs())
            Dim more As Boolean
            Do
                Dim bmp As New Bitmap(w, h)
                Using g = Graphics.FromImage(bmp)
                    g.Clear(Color.White)
                    Dim e As New PrintPageEventArgs(g, New Rectangle(m.Left, m.Top, w - m.Left - m.Right, h - m.Top - m.Bottom), New Rectangle(0, 0, w, h), DefaultPageSettings)
                    OnPrintPage(e)
                    more = e.HasMorePages AndAlso Not e.Cancel
                End Using
                pages.Add(bmp)
            Loop While more AndAlso pages.Count < 1000
            OnEndPrint(New PrintEventArgs())
            Return pages
        End Function
    End Class

    ''' <summary>
    ''' Shows the document's pages one under the other; Print sends it to the default printer
    ''' (enabled only when a printer is installed).
    ''' </summary>
    Public Class RadPrintPreviewDialog
        Inherits Form
        Public Sub New(document As RadPrintDocument)
            Text = "Print Preview"
            Size = New Size(900, 700)
            StartPosition = FormStartPosition.CenterScreen
            Dim pages As New FlowLayoutPanel With {.Dock = DockStyle.Fill, .AutoScroll = True, .FlowDirection = FlowDirection.TopDown, .WrapContents = False, .BackColor = Color.Gray}
            Dim bar As New ToolStrip
            Dim print = bar.Items.Add("Print")
            print.Enabled = PrinterSettings.InstalledPrinters.Count > 0
            AddHandler print.Click, Sub()
                                        Try
                                            document.Print()
                                        Catch ex As Exception
                                            MessageBox.Show(Me, ex.Message, Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
                                        End Try
                                    End Sub
            Controls.Add(pages)
            Controls.Add(bar)
            AddHandler Load, Sub()
                                 For Each p In document.RenderPages()
                                     pages.Controls.Add(New PictureBox With {.Image = p, .SizeMode = PictureBoxSizeMode.AutoSize, .Margin = New Padding(10)})
                                 Next
                             End Sub
        End Sub
    End Class
End Namespace
