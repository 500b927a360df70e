' Stands in for Telerik UI for WinForms (not available here): RadPageView and its pages, on a TabControl.
Imports System.ComponentModel

Namespace Telerik.WinControls.UI

    ''' <summary>
    ''' A tab control whose pages are RadPageViewPages (tabs scroll when they do not fit).
    ''' SelectedPageChanged follows every change of page, by the user or the code, outside BeginInit/EndInit.
    ''' </summary>
    Public Class RadPageView
        Inherits TabControl
        Implements ISupportInitialize
        Private last As TabPage, initing As Boolean

        Public Event SelectedPageChanged As EventHandler
        Public Property ThemeName As String
        Public ReadOnly Property Pages As RadPageViewPageCollection
        Public ReadOnly Property ViewElement As New RadPageViewStripElement

        Public Sub New()
            Pages = New RadPageViewPageCollection(Me)
        End Sub

        Public Property SelectedPage As RadPageViewPage
            Get
                Return SelectedTab
            End Get
            Set(value As RadPageViewPage)
                SelectedTab = value
                Changed()
            End Set
        End Property

        Protected Overrides Sub OnSelectedIndexChanged(e As EventArgs)
            MyBase.OnSelectedIndexChanged(e)
            Changed()
        End Sub

        ' The tab control does not always report a change (e.g. before its handle exists), so the
        ' last page seen is compared instead.
        Private Sub Changed()
            If initing OrElse SelectedTab Is last Then Exit Sub
            last = SelectedTab
            RaiseEvent SelectedPageChanged(Me, EventArgs.Empty)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            initing = True
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            initing = False
            last = SelectedTab
        End Sub
    End Class

    Public Class RadPageViewPageCollection
        Private ReadOnly view As RadPageView

        Friend Sub New(view As RadPageView)
            Me.view = view
        End Sub

        Default Public ReadOnly Property Item(index As Integer) As RadPageViewPage
            Get
                Return view.TabPages(index)
            End Get
        End Property

        Public ReadOnly Property Count As Integer
            Get
                Return view.TabPages.Count
            End Get
        End Property

        Public Sub Add(page As RadPageViewPage)
            view.TabPages.Add(page)
        End Sub
    End Class

    ''' <summary>A page: its Text shows on its tab.</summary>
    Public Class RadPageViewPage
        Inherits TabPage
        Public Property ItemSize As SizeF
    End Class

    Public Class RadPageViewStripElement
        Public Property StripButtons As StripViewButtons
    End Class

    <Flags>
    Public Enum StripViewButtons
        None = -1
    End Enum

End Namespace
