' Stands in for Telerik UI for WinForms (not available here): buttons, labels, text boxes, group box, clock, progress bar, drop-down and list view.
Imports System.ComponentModel

Namespace Telerik.WinControls.UI.Data
    ''' <summary>
    ''' This stub's event args carry no Position, unlike Telerik's, whose Position gives the new
    ''' index, so handlers here have to read the list's SelectedIndex instead.
    ''' </summary>
    Public Class PositionChangedEventArgs
        Inherits EventArgs
    End Class
End Namespace

Namespace Telerik.WinControls.UI

    Public Class RadButton
        Inherits Button
        Implements ISupportInitialize
        ''' <summary>
        ''' ThemeName is only stored here and nothing reads it, whereas in Telerik setting it picks
        ''' the theme the control is drawn with.
        ''' </summary>
        Public Property ThemeName As String

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>A label that sizes itself to its text unless told otherwise.</summary>
    Public Class RadLabel
        Inherits Label
        Implements ISupportInitialize
        ''' <summary>
        ''' As with the button, ThemeName is only stored in this stub and does not change how the
        ''' label looks, unlike Telerik, where it applies a theme.
        ''' </summary>
        Public Property ThemeName As String

        Public Sub New()
            AutoSize = True
        End Sub

        Public Property TextAlignment As ContentAlignment
            Get
                Return TextAlign
            End Get
            Set(value As ContentAlignment)
                TextAlign = value
            End Set
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class RadTextBox
        Inherits TextBox
        Implements ISupportInitialize
        ''' <summary>
        ''' ThemeName is stored and never read in this stub, while in Telerik it selects the text
        ''' box's theme.
        ''' </summary>
        Public Property ThemeName As String
        Public ReadOnly Property RootElement As New RootRadElement

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class RadGroupBox
        Inherits GroupBox
    End Class

    ''' <summary>An analogue clock showing the current time, redrawn every second.</summary>
    Public Class RadClock
        Inherits Control
        Private WithEvents tick As New Timer With {.Interval = 1000, .Enabled = True}

        Public Sub New()
            SetStyle(ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw, True)
        End Sub

        Private Sub tick_Tick(sender As Object, e As EventArgs) Handles tick.Tick
            Invalidate()
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            Dim g = e.Graphics, t = Now, r As Single = Math.Min(Width, Height) / 2 - 2
            g.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
            g.DrawEllipse(Pens.Gray, Width / 2.0F - r, Height / 2.0F - r, 2 * r, 2 * r)
            For h = 0 To 11
                Hand(g, r, h * 30, 1, r * 0.9F)
            Next
            Hand(g, r * 0.5F, (t.Hour Mod 12 + t.Minute / 60) * 30, 3)
            Hand(g, r * 0.75F, (t.Minute + t.Second / 60) * 6, 2)
            Hand(g, r * 0.9F, t.Second * 6, 1)
        End Sub

        ' Draws a line at deg degrees clockwise from 12 o'clock, from radius from to radius len.
        Private Sub Hand(g As Graphics, len As Single, deg As Double, w As Single, Optional from As Single = 0)
            Dim a = (deg - 90) * Math.PI / 180, cx = Width / 2, cy = Height / 2
            Using p As New Pen(ForeColor, w)
                g.DrawLine(p, CSng(cx + from * Math.Cos(a)), CSng(cy + from * Math.Sin(a)), CSng(cx + len * Math.Cos(a)), CSng(cy + len * Math.Sin(a)))
            End Using
        End Sub

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing Then tick.Dispose()
            MyBase.Dispose(disposing)
        End Sub
    End Class

    ''' <summary>A bar filled to Value1 percent with its Text centred on it.</summary>
    Public Class RadProgressBar
        Inherits Control
        Implements ISupportInitialize
        Private v As Integer

        Public Sub New()
            SetStyle(ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw, True)
        End Sub

        ''' <summary>
        ''' The fill always treats Value1 as a percent of a fixed 0 to 100 range, while Telerik's
        ''' bar measures it against its own Minimum and Maximum, which default to 0 and 100.
        ''' </summary>
        Public Property Value1 As Integer
            Get
                Return v
            End Get
            Set(value As Integer)
                v = value
                Invalidate()
            End Set
        End Property

        Protected Overrides Sub OnTextChanged(e As EventArgs)
            MyBase.OnTextChanged(e)
            Invalidate()
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            Using b As New SolidBrush(Color.FromArgb(0, 122, 204))
                e.Graphics.FillRectangle(b, 0, 0, Width * Math.Max(0, Math.Min(v, 100)) \ 100, Height)
            End Using
            e.Graphics.DrawRectangle(Pens.Gray, 0, 0, Width - 1, Height - 1)
            TextRenderer.DrawText(e.Graphics, Text, Font, ClientRectangle, ForeColor, TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>
    ''' A combo box whose DataSource is followed through the form's CurrencyManager, so every list
    ''' bound to one table on a form shares one position. A move of that position, from any list or
    ''' from the table being refilled, raises SelectedIndexChanged on each list in binding order.
    ''' </summary>
    Public Class RadDropDownList
        Inherits ComboBox
        Private src As Object, disp As String = "", cm As CurrencyManager, sync As Boolean

        Public Shadows Event SelectedIndexChanged(sender As Object, e As Data.PositionChangedEventArgs)

        Public Shadows Property DataSource As Object
            Get
                Return src
            End Get
            Set(value As Object)
                If cm IsNot Nothing Then
                    RemoveHandler cm.ListChanged, AddressOf Fill
                    RemoveHandler cm.PositionChanged, AddressOf Moved
                End If
                src = value
                cm = Nothing
                ' The form's BindingContext, not the page's, so lists on different pages share it.
                If value IsNot Nothing Then cm = If(FindForm()?.BindingContext, New BindingContext)(value)
                Fill(Nothing, Nothing)
                If cm Is Nothing Then Exit Property
                AddHandler cm.ListChanged, AddressOf Fill
                AddHandler cm.PositionChanged, AddressOf Moved
                If cm.Position >= 0 Then RaiseEvent SelectedIndexChanged(Me, New Data.PositionChangedEventArgs)
            End Set
        End Property

        Public Shadows Property DisplayMember As String
            Get
                Return disp
            End Get
            Set(value As String)
                disp = value
                Fill(Nothing, Nothing)
            End Set
        End Property

        Public Shadows Property SelectedIndex As Integer
            Get
                Return If(cm Is Nothing, MyBase.SelectedIndex, cm.Position)
            End Get
            Set(value As Integer)
                If cm Is Nothing Then MyBase.SelectedIndex = value Else cm.Position = value
            End Set
        End Property

        ' Rebuilds the shown texts from the bound list and reselects the shared position.
        Private Sub Fill(sender As Object, e As EventArgs)
            If cm Is Nothing Then Exit Sub
            sync = True
            BeginUpdate()
            Items.Clear()
            Dim pd = cm.GetItemProperties().Find(disp, True)
            For Each r In cm.List
                Items.Add(If(pd Is Nothing, r, pd.GetValue(r)).ToString)
            Next
            If cm.Position < Items.Count Then MyBase.SelectedIndex = cm.Position
            EndUpdate()
            sync = False
        End Sub

        Private Sub Moved(sender As Object, e As EventArgs)
            If Items.Count <> cm.Count Then Fill(Nothing, Nothing)
            sync = True
            MyBase.SelectedIndex = If(cm.Position < Items.Count, cm.Position, -1)
            If MyBase.SelectedIndex < 0 Then Text = ""
            sync = False
            RaiseEvent SelectedIndexChanged(Me, New Data.PositionChangedEventArgs)
        End Sub

        Protected Overrides Sub OnSelectedIndexChanged(e As EventArgs)
            MyBase.OnSelectedIndexChanged(e)
            If sync Then Exit Sub
            If cm Is Nothing Then
                RaiseEvent SelectedIndexChanged(Me, New Data.PositionChangedEventArgs)
            ElseIf MyBase.SelectedIndex >= 0 Then
                cm.Position = MyBase.SelectedIndex
            End If
        End Sub
    End Class

    ''' <summary>
    ''' These args carry no Item, unlike Telerik's, which name the clicked item, so a handler here
    ''' has to look up the item itself.
    ''' </summary>
    Public Class ListViewItemEventArgs
        Inherits EventArgs
    End Class

    Public Class ListViewDataItem
        ''' <summary>The item's DisplayMember field (no ValueMember is used).</summary>
        Public ReadOnly Property Value As Object

        Friend Sub New(value As Object)
            Me.Value = value
        End Sub
    End Class

    ''' <summary>A list box whose Items(i).Value gives the shown field, raising ItemMouseClick on a click on an item.</summary>
    Public Class RadListView
        Inherits ListBox

        Public Event ItemMouseClick(sender As Object, e As ListViewItemEventArgs)

        ''' <summary>
        ''' A new ListViewDataItem is built on each read, so two reads of one index give different
        ''' objects, whereas Telerik's Items hands back the items the list holds.
        ''' </summary>
        Public Shadows ReadOnly Property Items(index As Integer) As ListViewDataItem
            Get
                Return New ListViewDataItem(FilterItemOnProperty(MyBase.Items(index), DisplayMember))
            End Get
        End Property

        Protected Overrides Sub OnMouseUp(e As MouseEventArgs)
            MyBase.OnMouseUp(e)
            If IndexFromPoint(e.Location) >= 0 Then RaiseEvent ItemMouseClick(Me, New ListViewItemEventArgs)
        End Sub
    End Class

End Namespace
