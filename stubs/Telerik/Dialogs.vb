' Stands in for Telerik UI for WinForms (not available here): message box, colour dialog and desktop alert.
Imports System.ComponentModel

Namespace Telerik.WinControls

    ''' <summary>Values match MessageBoxIcon, so one converts to the other.</summary>
    Public Enum RadMessageIcon
        None = 0
        [Error] = 16
        Question = 32
        Exclamation = 48
        Info = 64
    End Enum

    ''' <summary>Modal message box owned by the given form.</summary>
    Public NotInheritable Class RadMessageBox
        Private Sub New()
        End Sub

        Public Shared Function Show(owner As IWin32Window, text As String, Optional caption As String = "", Optional buttons As MessageBoxButtons = MessageBoxButtons.OK, Optional icon As RadMessageIcon = RadMessageIcon.None) As DialogResult
            Return MessageBox.Show(owner, text, caption, buttons, CType(icon, MessageBoxIcon))
        End Function

        ''' <summary>The stand-in has one look; the theme name is accepted and not used.</summary>
        Public Shared Sub SetThemeName(themeName As String)
        End Sub
    End Class

    ''' <summary>Hands on to the standard ColorDialog.</summary>
    Public Class RadColorDialog
        Inherits Component
        Private ReadOnly dlg As New ColorDialog
        Public ReadOnly Property ColorDialogForm As New RadColorDialogForm

        Public Function ShowDialog() As DialogResult
            Return dlg.ShowDialog()
        End Function

        Public ReadOnly Property SelectedColor As Color
            Get
                Return dlg.Color
            End Get
        End Property

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing Then dlg.Dispose()
            MyBase.Dispose(disposing)
        End Sub
    End Class

    Public Class RadColorDialogForm
        Public Property ShowBasicColors As Boolean
    End Class

End Namespace

Namespace Telerik.WinControls.UI

    ''' <summary>Show() pops up a small notice at the bottom right of the screen that closes itself after AutoCloseDelay seconds.</summary>
    Public Class RadDesktopAlert
        Inherits Component
        Public Property CaptionText As String
        Public Property ContentText As String
        Public Property AutoCloseDelay As Integer = 10
        Public Property RightToLeft As RightToLeft
        Public Property ThemeName As String

        Public Sub New(container As IContainer)
            container.Add(Me)
        End Sub

        Public Sub Show()
            Dim f As New Form With {.FormBorderStyle = FormBorderStyle.FixedToolWindow, .ShowInTaskbar = False, .TopMost = True,
                .StartPosition = FormStartPosition.Manual, .Size = New Size(330, 110), .Text = CaptionText, .RightToLeft = RightToLeft}
            f.Controls.Add(New Label With {.Dock = DockStyle.Fill, .Text = ContentText, .Padding = New Padding(8),
                .TextAlign = If(RightToLeft = RightToLeft.Yes, ContentAlignment.MiddleRight, ContentAlignment.MiddleLeft)})
            Dim area = Screen.PrimaryScreen.WorkingArea
            f.Location = New Point(area.Right - f.Width - 8, area.Bottom - f.Height - 8)
            Dim t As New Timer With {.Interval = Math.Max(1, AutoCloseDelay) * 1000}
            AddHandler t.Tick, Sub()
                                   t.Dispose()
                                   f.Close()
                               End Sub
            AddHandler f.FormClosed, Sub() t.Dispose()
            t.Start()
            f.Show()
        End Sub
    End Class

End Namespace
