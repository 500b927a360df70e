' Stands in for Telerik UI for WinForms (not available here): RadForm, its title-bar elements and the theme/shape/docking holders.
Imports System.ComponentModel

Namespace Telerik.WinControls.UI

    ''' <summary>A Form with the Rad extras the program touches; Initialized is raised at EndInit.</summary>
    Public Class RadForm
        Inherits Form
        Implements ISupportInitialize

        Public Event Initialized As EventHandler
        ''' <summary>
        ''' ThemeName is only stored here and changes nothing, while a Telerik control applies the
        ''' named theme when it is set.
        ''' </summary>
        Public Property ThemeName As String
        Public ReadOnly Property RootElement As New RootRadElement
        Public ReadOnly Property FormElement As RadFormElement

        Public Sub New()
            FormElement = New RadFormElement(Me)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            RaiseEvent Initialized(Me, EventArgs.Empty)
        End Sub
    End Class

    ''' <summary>Element settings a form or text box takes from its designer.</summary>
    Public Class RootRadElement
        ''' <summary>
        ''' These three are only stored in this stub, while in Telerik MinSize and MaxSize limit the
        ''' element's size and ApplyShapeToControl gives the control the element's shape.
        ''' </summary>
        Public Property ApplyShapeToControl As Boolean
        Public Property MaxSize As Size
        Public Property MinSize As Size
    End Class

    Public Class RadFormElement
        Public ReadOnly Property TitleBar As RadTitleBarElement

        Friend Sub New(form As Form)
            TitleBar = New RadTitleBarElement(form)
        End Sub
    End Class

    Public Class RadTitleBarElement
        Public ReadOnly Property MinimizeButton As New RadButtonElement With {.Size = SystemInformation.CaptionButtonSize}
        Public ReadOnly Property SystemButtons As StackLayoutElement

        Friend Sub New(form As Form)
            SystemButtons = New StackLayoutElement(form)
        End Sub
    End Class

    Public Class StackLayoutElement
        Public ReadOnly Property Children As RadElementCollection

        Friend Sub New(form As Form)
            Children = New RadElementCollection(form)
        End Sub
    End Class

    ''' <summary>Title-bar buttons: each one inserted is shown as a small button at the form's top right, first one leftmost.</summary>
    Public Class RadElementCollection
        Inherits ObjectModel.Collection(Of RadButtonElement)
        Private ReadOnly form As Form

        Friend Sub New(form As Form)
            Me.form = form
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As RadButtonElement)
            MyBase.InsertItem(index, item)
            form.Controls.Add(item.Btn)
            Dim x = form.ClientSize.Width
            For i = Count - 1 To 0 Step -1
                x -= Me(i).Btn.Width
                Me(i).Btn.Location = New Point(x, 0)
                Me(i).Btn.Anchor = AnchorStyles.Top Or AnchorStyles.Right
                Me(i).Btn.BringToFront()
            Next
        End Sub
    End Class

    ''' <summary>A button element drawn by a flat Button; its fill colour is what shows.</summary>
    Public Class RadButtonElement
        Friend ReadOnly Btn As New Button With {.FlatStyle = FlatStyle.Flat, .TabStop = False}

        Public Event Click As EventHandler
        Public Event MouseEnter As EventHandler
        Public Event MouseLeave As EventHandler
        Public ReadOnly Property ButtonFillElement As FillPrimitive
        Public Property BackColor As Color
        Public Property ThemeRole As String
        Public Property DisplayStyle As DisplayStyle
        Public Property AutoSize As Boolean
        Public Property Alignment As ContentAlignment

        Public Sub New()
            ButtonFillElement = New FillPrimitive(Btn)
            AddHandler Btn.Click, Sub(s, e) RaiseEvent Click(Me, e)
            AddHandler Btn.MouseEnter, Sub(s, e) RaiseEvent MouseEnter(Me, e)
            AddHandler Btn.MouseLeave, Sub(s, e) RaiseEvent MouseLeave(Me, e)
        End Sub

        Public Property Image As Image
            Get
                Return Btn.Image
            End Get
            Set(value As Image)
                Btn.Image = value
            End Set
        End Property

        Public Property ImageAlignment As ContentAlignment
            Get
                Return Btn.ImageAlign
            End Get
            Set(value As ContentAlignment)
                Btn.ImageAlign = value
            End Set
        End Property

        Public Property ShowBorder As Boolean
            Get
                Return Btn.FlatAppearance.BorderSize > 0
            End Get
            Set(value As Boolean)
                Btn.FlatAppearance.BorderSize = If(value, 1, 0)
            End Set
        End Property

        Public Property Size As Size
            Get
                Return Btn.Size
            End Get
            Set(value As Size)
                Btn.Size = value
            End Set
        End Property
    End Class

    ''' <summary>The fill of a button element: BackColor paints the button, the gradient stops are kept.</summary>
    Public Class FillPrimitive
        Private ReadOnly btn As Button
        ''' <summary>
        ''' The three extra colour stops are only kept here and never painted, while Telerik's
        ''' FillPrimitive can paint them as a gradient.
        ''' </summary>
        Public Property BackColor2 As Color
        Public Property BackColor3 As Color
        Public Property BackColor4 As Color

        Friend Sub New(btn As Button)
            Me.btn = btn
        End Sub

        Public Property BackColor As Color
            Get
                Return btn.BackColor
            End Get
            Set(value As Color)
                btn.BackColor = value
            End Set
        End Property
    End Class

End Namespace

Namespace Telerik.WinControls.UI.Docking
    Public Class ToolTabStrip
        Inherits Panel
    End Class
End Namespace

Namespace Telerik.WinControls.Themes
    ''' <summary>The theme is the look the stand-in controls already have.</summary>
    Public Class VisualStudio2012LightTheme
        Inherits Component
    End Class
End Namespace

Namespace Telerik.WinControls.OldShapeEditor
    Public Class CustomShape
        Inherits Component
    End Class
End Namespace

Namespace Telerik.WinControls
    ''' <summary>
    ''' This stub has only two values, while Telerik's DisplayStyle also has Text and ImageAndText.
    ''' </summary>
    Public Enum DisplayStyle
        None
        Image
    End Enum
End Namespace
