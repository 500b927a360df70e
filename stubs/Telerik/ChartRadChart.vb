' Stands in for Telerik UI for WinForms (not available here): RadChart, a control that binds one value column per series and draws bars, a line or a pie with System.Drawing.
Imports System.ComponentModel
Imports System.Drawing.Drawing2D
Imports Telerik.Charting
Imports Telerik.Charting.Styles

Namespace Telerik.WinControls.UI

    Public Class RadChart
        Inherits Control
        Implements ISupportInitialize

        Private Shared ReadOnly Palette As Color() = {Color.FromArgb(79, 129, 189), Color.FromArgb(192, 80, 77), Color.FromArgb(155, 187, 89), Color.FromArgb(128, 100, 162), Color.FromArgb(75, 172, 198), Color.FromArgb(247, 150, 70), Color.FromArgb(31, 73, 125), Color.FromArgb(148, 138, 84)}
        Private _type As ChartSeriesType

        Public ReadOnly Property Appearance As New StyleElement
        Public ReadOnly Property ChartTitle As New ChartLabel
        ''' <summary>
        ''' The legend only holds settings in this stub: Render never draws it, while Telerik's
        ''' RadChart shows a legend of the series.
        ''' </summary>
        Public ReadOnly Property Legend As New ChartLabel
        Public ReadOnly Property PlotArea As New ChartPlotArea
        Public ReadOnly Property Series As New ChartSeriesCollection
        Public ReadOnly Property DataManager As New ChartDataManager
        ''' <summary>
        ''' AutoLayout is stored and never read in this stub, so the plot area keeps its fixed
        ''' percentage margins; in Telerik's RadChart it fits the plot area around titles, axis
        ''' labels and legend.
        ''' </summary>
        Public Property AutoLayout As Boolean
        ''' <summary>
        ''' Skin is stored and never read in this stub, so the chart keeps its default colours;
        ''' Telerik's RadChart restyles the whole chart after the named skin.
        ''' </summary>
        Public Property Skin As String

        Public Sub New()
            SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw Or ControlStyles.UserPaint, True)
            Appearance.FillStyle.MainColor = Color.White
            ChartTitle.TextBlock.Appearance.TextProperties.Font = New Font("Tahoma", 12, FontStyle.Bold)
        End Sub

        Protected Overrides ReadOnly Property DefaultSize As Size
            Get
                Return New Size(400, 300)
            End Get
        End Property

        ''' <summary>The type every series is drawn as.</summary>
        Public Property DefaultType As ChartSeriesType
            Get
                Return _type
            End Get
            Set(value As ChartSeriesType)
                _type = value
                Invalidate()
            End Set
        End Property

        ''' <summary>Same as DataManager.DataSource.</summary>
        Public Property DataSource As Object
            Get
                Return DataManager.DataSource
            End Get
            Set(value As Object)
                DataManager.DataSource = value
            End Set
        End Property

        ''' <summary>Fills each series whose Name is a column of the data source with one item per row.</summary>
        Public Sub DataBind()
            ' Only series already in Series whose Name matches a column are filled; unlike
            ' Telerik's RadChart, this stub creates no series from the data columns when Series is
            ' empty.
            Dim view As DataView = TryCast(DataManager.DataSource, DataView)
            If TypeOf DataManager.DataSource Is DataTable Then view = CType(DataManager.DataSource, DataTable).DefaultView
            If view IsNot Nothing Then
                For Each s In Series
                    If Not view.Table.Columns.Contains(s.Name) Then Continue For
                    s.Items.Clear()
                    s.IsDataBound = True
                    For Each r As DataRowView In view
                        Dim it As New ChartSeriesItem(If(IsDBNull(r(s.Name)), 0, CDbl(r(s.Name))), Cell(r, DataManager.LabelsColumn))
                        it.AxisText = Cell(r, PlotArea.XAxis.DataLabelsColumn)
                        s.Items.Add(it)
                    Next
                Next
            End If
            AutoRange(PlotArea.YAxis)
            AutoRange(PlotArea.YAxis2)
            Invalidate()
        End Sub

        Private Shared Function Cell(r As DataRowView, column As String) As String
            If String.IsNullOrEmpty(column) OrElse Not r.DataView.Table.Columns.Contains(column) Then Return Nothing
            Return Convert.ToString(r(column))
        End Function

        ''' <summary>Sets a rounded range that holds zero and every value, in about five steps.</summary>
        Private Sub AutoRange(ax As ChartAxis)
            Dim v = Series.SelectMany(Function(s) s.Items).Select(Function(i) i.YValue).ToList()
            If Not ax.AutoScale OrElse v.Count = 0 Then Return
            Dim lo = Math.Min(0, v.Min), hi = Math.Max(0, v.Max)
            If hi = lo Then hi = lo + 1
            Dim raw = (hi - lo) / 5, mag = Math.Pow(10, Math.Floor(Math.Log10(raw)))
            Dim st = mag * If(raw <= mag, 1, If(raw <= 2 * mag, 2, If(raw <= 5 * mag, 5, 10)))
            ax.MinValue = Math.Floor(lo / st) * st
            ax.MaxValue = Math.Ceiling(hi / st) * st
            ax.Step = st
        End Sub

        Public Sub UpdateGraphics()
            Invalidate()
        End Sub

        ''' <summary>Writes the chart as drawn, at the control's size, to a PNG file.</summary>
        Public Sub Save(fileName As String)
            Dim w = If(Width > 0, Width, 400), h = If(Height > 0, Height, 300)
            Using bmp As New Bitmap(w, h), g As Graphics = Graphics.FromImage(bmp)
                Render(g, w, h)
                bmp.Save(fileName, Imaging.ImageFormat.Png)
            End Using
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            Invalidate()
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            Render(e.Graphics, ClientSize.Width, ClientSize.Height)
        End Sub

        Private Sub Render(g As Graphics, w As Integer, h As Integer)
            g.SmoothingMode = SmoothingMode.AntiAlias
            g.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAliasGridFit
            Dim back = Appearance.FillStyle.MainColor
            g.Clear(If(back.A = 0, Color.White, back))
            If Not Appearance.Border.Color.IsEmpty Then
                Using p As New Pen(Appearance.Border.Color)
                    g.DrawRectangle(p, 0, 0, w - 1, h - 1)
                End Using
            End If
            Dim tb = ChartTitle.TextBlock
            If ChartTitle.Visible AndAlso tb.Text <> "" Then DrawText(g, tb.Text, tb.Appearance.TextProperties, w / 2.0F, 6, 0.5F, 0)

            Dim m = PlotArea.Appearance.Dimensions.Margins
            Dim pr As New RectangleF(m.Left.ToPixels(w), m.Top.ToPixels(h), 0, 0)
            pr.Width = w - pr.X - m.Right.ToPixels(w)
            pr.Height = h - pr.Y - m.Bottom.ToPixels(h)
            If pr.Width < 10 OrElse pr.Height < 10 Then Return
            Dim ss = Series.Where(Function(s) s.Items.Count > 0).ToList()
            If DefaultType = ChartSeriesType.Pie Then
                If ss.Count > 0 Then DrawPie(g, ss(0), pr)
                Return
            End If

            Dim pf = PlotArea.Appearance.FillStyle
            If pf.MainColor.A > 0 Then
                Using br = FillBrush(pf, pr, 0)
                    g.FillRectangle(br, pr)
                End Using
            End If
            Dim ya = PlotArea.YAxis, ya2 = PlotArea.YAxis2, xa = PlotArea.XAxis
            AutoRange(ya)
            AutoRange(ya2)
            Dim mn = ya.MinValue, mx = If(ya.MaxValue > ya.MinValue, ya.MaxValue, ya.MinValue + 1)
            Dim Y = Function(v As Double) CSng(pr.Bottom - (Math.Min(Math.Max(v, mn), mx) - mn) / (mx - mn) * pr.Height)
            If ya.Visible <> ChartAxisVisibility.False Then DrawYAxis(g, ya, pr, False)
            If ya2.Visible = ChartAxisVisibility.True Then DrawYAxis(g, ya2, pr, True)
            Using p As New Pen(xa.Appearance.Color)
                g.DrawLine(p, pr.Left, Y(0), pr.Right, Y(0))
                g.DrawLine(p, pr.Left, pr.Bottom, pr.Right, pr.Bottom)
            End Using
            If ss.Count = 0 Then Return

            Dim n = ss.Max(Function(s) s.Items.Count), slot = pr.Width / n
            If xa.Visible <> ChartAxisVisibility.False AndAlso xa.Appearance.LabelAppearance.Visible Then
                Dim its = ss.First(Function(s) s.Items.Count = n).Items
                Dim ang = xa.Appearance.LabelAppearance.RotationAngle Mod 360
                If ang < 0 Then ang += 360
                For i = 0 To n - 1
                    Dim t = If(its(i).AxisText, If(its(i).Label, (i + 1).ToString()))
                    Dim st = g.Save()
                    g.TranslateTransform(pr.X + slot * (i + 0.5F), pr.Bottom + 4)
                    g.RotateTransform(ang)
                    DrawText(g, t, xa.Appearance.TextAppearance.TextProperties, 0, 0, If(ang = 0, 0.5F, If(ang > 180, 1, 0)), If(ang = 0, 0, 0.5F))
                    g.Restore(st)
                Next
            End If

            For k = 0 To ss.Count - 1
                Dim a = ss(k).Appearance, its = ss(k).Items
                Dim lab = a.ShowLabels AndAlso a.LabelAppearance.Visible
                Dim main = If(a.FillStyle.MainColor.IsEmpty, Palette(k Mod Palette.Length), a.FillStyle.MainColor)
                Dim pts As New List(Of PointF)
                For i = 0 To its.Count - 1
                    Dim v = its(i).YValue, x = pr.X + slot * i
                    If DefaultType = ChartSeriesType.Bar Then
                        Dim gw = slot * If(a.BarWidthPercent > 0, CSng(a.BarWidthPercent), 70) / 100, bw = gw / ss.Count
                        Dim r As New RectangleF(x + (slot - gw) / 2 + k * bw, Math.Min(Y(v), Y(0)), bw, Math.Abs(Y(v) - Y(0)))
                        If r.Height >= 1 AndAlso r.Width >= 1 Then
                            Using br = FillBrush(a.FillStyle, r, k)
                                g.FillRectangle(br, r)
                            End Using
                            If Not a.Border.Color.IsEmpty Then
                                Using p As New Pen(a.Border.Color)
                                    g.DrawRectangle(p, r.X, r.Y, r.Width, r.Height)
                                End Using
                            End If
                        End If
                        If lab Then DrawText(g, Fmt(v), a.TextAppearance.TextProperties, r.X + r.Width / 2, If(v < 0, r.Bottom + 2, r.Y - 2), 0.5F, If(v < 0, 0, 1))
                    Else
                        pts.Add(New PointF(x + slot / 2, Y(v)))
                        If lab Then DrawText(g, Fmt(v), a.TextAppearance.TextProperties, x + slot / 2, Y(v) - 6, 0.5F, 1)
                    End If
                Next
                If pts.Count = 0 Then Continue For
                Using p As New Pen(main, 2)
                    If pts.Count > 1 Then g.DrawLines(p, pts.ToArray())
                End Using
                Dim pm = a.PointMark
                If Not pm.Visible Then Continue For
                For Each pt In pts
                    Dim r As New RectangleF(pt.X - 4, pt.Y - 4, 8, 8)
                    If pm.FillStyle.MainColor.A > 0 Then
                        Using br As New SolidBrush(pm.FillStyle.MainColor)
                            g.FillEllipse(br, r)
                        End Using
                    End If
                    If pm.Border.Visible Then
                        Using p As New Pen(If(pm.Border.Color.IsEmpty, main, pm.Border.Color), pm.Border.Width)
                            g.DrawEllipse(p, r)
                        End Using
                    End If
                Next
            Next
        End Sub

        ''' <summary>Value labels, grid lines and the axis line of a value axis, at the plot's left or right side.</summary>
        Private Sub DrawYAxis(g As Graphics, ax As ChartAxis, pr As RectangleF, right As Boolean)
            Dim mn = ax.MinValue, mx = ax.MaxValue, st = ax.Step
            If mx <= mn Then Return
            If st <= 0 OrElse (mx - mn) / st > 100 Then st = (mx - mn) / 5
            Dim ap = ax.Appearance, gl = ap.MajorGridLines
            For i = 0 To CInt(Math.Floor((mx - mn) / st + 0.000001))
                Dim v = mn + i * st, y = CSng(pr.Bottom - (v - mn) / (mx - mn) * pr.Height)
                If gl.Visible AndAlso gl.Width > 0 Then
                    Using p As New Pen(gl.Color, gl.Width)
                        g.DrawLine(p, pr.Left, y, pr.Right, y)
                    End Using
                End If
                If ap.LabelAppearance.Visible Then DrawText(g, Fmt(v), ap.TextAppearance.TextProperties, If(right, pr.Right + 4, pr.Left - 4), y, If(right, 0, 1), 0.5F)
            Next
            Using p As New Pen(ap.Color)
                g.DrawLine(p, If(right, pr.Right, pr.Left), pr.Top, If(right, pr.Right, pr.Left), pr.Bottom)
            End Using
        End Sub

        ''' <summary>The first series as slices of a circle; labels (item label, else value) outside, with connectors if asked.</summary>
        Private Sub DrawPie(g As Graphics, s As ChartSeries, pr As RectangleF)
            Dim its = s.Items, a = s.Appearance
            Dim total = its.Sum(Function(i) Math.Max(0, i.YValue))
            If total <= 0 Then Return
            Dim lab = a.ShowLabels AndAlso a.LabelAppearance.Visible
            Dim rad = Math.Min(pr.Width, pr.Height) / 2 - If(lab, 30, 0)
            If rad < 5 Then Return
            Dim cx = pr.X + pr.Width / 2, cy = pr.Y + pr.Height / 2, ang = -90.0F
            For i = 0 To its.Count - 1
                Dim sw = CSng(Math.Max(0, its(i).YValue) / total * 360)
                If sw <= 0 Then Continue For
                Using br As New SolidBrush(Palette(i Mod Palette.Length))
                    g.FillPie(br, cx - rad, cy - rad, 2 * rad, 2 * rad, ang, sw)
                End Using
                g.DrawPie(Pens.White, cx - rad, cy - rad, 2 * rad, 2 * rad, ang, sw)
                If lab Then
                    Dim mid = (ang + sw / 2) * Math.PI / 180, c = CSng(Math.Cos(mid)), sn = CSng(Math.Sin(mid))
                    Dim lx = cx + (rad + 16) * c, ly = cy + (rad + 16) * sn
                    If a.ShowLabelConnectors Then g.DrawLine(Pens.Gray, cx + rad * c, cy + rad * sn, lx, ly)
                    DrawText(g, If(String.IsNullOrEmpty(its(i).Label), Fmt(its(i).YValue), its(i).Label), a.TextAppearance.TextProperties, lx, ly, If(c >= 0, 0, 1), 0.5F)
                End If
                ang += sw
            Next
        End Sub

        Private Shared Function Fmt(v As Double) As String
            Return v.ToString("#,0.##")
        End Function

        Private Shared Function FillBrush(f As StyleFill, r As RectangleF, k As Integer) As Brush
            Dim c1 = If(f.MainColor.IsEmpty, Palette(k Mod Palette.Length), f.MainColor)
            Dim c2 = If(f.SecondColor.IsEmpty, c1, f.SecondColor)
            If c1 = c2 Then Return New SolidBrush(c1)
            Return New LinearGradientBrush(RectangleF.Inflate(r, 1, 1), c1, c2, LinearGradientMode.Horizontal)
        End Function

        ''' <summary>Draws t with its box shifted by (ax, ay) of its size from (x, y): 0.5 centres, 1 ends there.</summary>
        Private Sub DrawText(g As Graphics, t As String, tp As StyleTextProperties, x As Single, y As Single, ax As Single, ay As Single)
            If String.IsNullOrEmpty(t) Then Return
            Dim f = If(tp.Font, Font)
            Dim sz = g.MeasureString(t, f)
            Using br As New SolidBrush(tp.Color)
                g.DrawString(t, f, br, x - sz.Width * ax, y - sz.Height * ay)
            End Using
        End Sub

    End Class

End Namespace
