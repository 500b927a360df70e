' Gives the Dashboard form's title-bar buttons a hover look, restores it on leave, and reruns
' UI_Cues on every resize.
Imports System
Imports Microsoft.VisualBasic
Imports Telerik.WinControls
Imports Telerik.WinControls.UI
Imports System.Drawing
Imports System.Drawing.Drawing2D

Imports System.Security.Permissions
Imports Telerik.WinControls.Data
Imports System.Management


Partial Public Class Dashboard
    Inherits Telerik.WinControls.UI.RadForm

    ''' <summary>
    ''' sender is late-bound, so it must expose BackColor and ButtonFillElement or the call fails at
    ''' runtime; all four fill color stops get one value, so the fill looks flat.
    ''' </summary>
    Private Sub Title_Hover_BTN(ByVal sender As Object)
        sender.BackColor = Color.FromArgb(252, 252, 253)
        sender.ButtonFillElement.BackColor = Color.FromArgb(252, 252, 253)
        sender.ButtonFillElement.BackColor2 = Color.FromArgb(252, 252, 253)
        sender.ButtonFillElement.BackColor3 = Color.FromArgb(252, 252, 253)
        sender.ButtonFillElement.BackColor4 = Color.FromArgb(252, 252, 253)
    End Sub

    ''' <summary>
    ''' Mirror of Title_Hover_BTN that sets the same five properties back to a darker grey.
    ''' </summary>
    Private Sub Title_Leave_BTN(ByVal sender As Object)
        sender.BackColor = Color.FromArgb(239, 239, 242)
        sender.ButtonFillElement.BackColor = Color.FromArgb(239, 239, 242)
        sender.ButtonFillElement.BackColor2 = Color.FromArgb(239, 239, 242)
        sender.ButtonFillElement.BackColor3 = Color.FromArgb(239, 239, 242)
        sender.ButtonFillElement.BackColor4 = Color.FromArgb(239, 239, 242)
    End Sub

    Private Sub Dashboard_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        UI_Cues()

    End Sub


End Class
