' Stands in for Telerik UI for WinForms (not available here): the chart style types (Telerik.Charting.Styles) RadChart draws with.
Imports Telerik.Charting

Namespace Telerik.Charting.Styles

    Public Enum ChartAxisVisibility
        Auto
        [True]
        [False]
    End Enum

    Public Enum CornerType
        Rectangle
        Round
        Bevel
    End Enum

    Public Enum FillType
        Solid
        Gradient
        ComplexGradient
    End Enum

    Public Enum GradientFillStyle
        Linear
        ScaledGradient
    End Enum

    Public Enum AlignedPositions
        None
        Top
        Bottom
        Left
        Right
        Center
    End Enum

    Public Enum UnitType
        Pixel
        Percentage
    End Enum

    ''' <summary>A length in pixels or in percent of the chart's width or height.</summary>
    <Serializable()>
    Public Structure Unit
        Public ReadOnly Property Value As Double
        Public ReadOnly Property Type As UnitType

        Public Sub New(value As Double, type As UnitType)
            Me.Value = value
            Me.Type = type
        End Sub

        Public Shared Function Percentage(value As Double) As Unit
            Return New Unit(value, UnitType.Percentage)
        End Function

        Public Shared Function Pixel(value As Double) As Unit
            Return New Unit(value, UnitType.Pixel)
        End Function

        Friend Function ToPixels(total As Single) As Single
            Return If(Type = UnitType.Percentage, CSng(total * Value / 100), CSng(Value))
        End Function
    End Structure

    Public Class LayoutDecoratorBase
        Public Property Left As Unit
        Public Property Top As Unit
        Public Property Right As Unit
        Public Property Bottom As Unit
    End Class

    Public Class ChartMargins
        Inherits LayoutDecoratorBase
    End Class

    Public Class ChartPaddings
        Inherits LayoutDecoratorBase
    End Class

    Public Class Corners
        Public Property TopLeft As CornerType
        Public Property TopRight As CornerType
        Public Property BottomLeft As CornerType
        Public Property BottomRight As CornerType
        Public Property RoundSize As Integer
    End Class

    Public Class StyleTextProperties
        Public Property Color As Color = Color.FromArgb(64, 64, 64)
        ''' <summary>Nothing draws with the chart's Font.</summary>
        Public Property Font As Font
    End Class

    Public Class StylePosition
        Public Property AlignedPosition As AlignedPositions
    End Class

    Public Class StyleText
        Public ReadOnly Property TextProperties As New StyleTextProperties
        Public ReadOnly Property Position As New StylePosition
    End Class

    ''' <summary>A border, grid line or tick; Width 0 hides a grid line.</summary>
    Public Class StyleBorder
        Public Property Color As Color
        Public Property Width As Single = 1
        Public Property Visible As Boolean = True
    End Class

    Public Class StyleFillSettings
        Public ReadOnly Property ComplexGradient As New List(Of GradientElement)
        Public Property GradientMode As GradientFillStyle
    End Class

    ''' <summary>MainColor to SecondColor is the two-colour fill; an empty MainColor takes the chart palette.</summary>
    Public Class StyleFill
        Public Property MainColor As Color
        Public Property SecondColor As Color
        Public Property FillType As FillType
        Public ReadOnly Property FillSettings As New StyleFillSettings
    End Class

    Public Class StyleDimensions
        Public Property Margins As New ChartMargins
        Public Property Paddings As New ChartPaddings
    End Class

    Public Class StyleMarker
        Public Property Figure As String
    End Class

    ''' <summary>Appearance of the chart, its title, legend, plot area and point marks.</summary>
    Public Class StyleElement
        Public ReadOnly Property Border As New StyleBorder
        Public Property Corners As New Corners
        Public ReadOnly Property FillStyle As New StyleFill
        Public ReadOnly Property Dimensions As New StyleDimensions
        Public Property Visible As Boolean = True
        Public ReadOnly Property ItemMarkerAppearance As New StyleMarker
        Public ReadOnly Property ItemTextAppearance As New StyleText
    End Class

    Public Class StyleLabel
        Public Property Visible As Boolean = True
        ''' <summary>Degrees clockwise; 300 slants the text up to the right.</summary>
        Public Property RotationAngle As Single
    End Class

    Public Class StyleAxis
        Public Property Color As Color = Color.Gray
        Public ReadOnly Property LabelAppearance As New StyleLabel
        Public ReadOnly Property MajorGridLines As New StyleBorder With {.Color = Color.Gainsboro}
        Public ReadOnly Property MajorTick As New StyleBorder
        Public ReadOnly Property MinorGridLines As New StyleBorder With {.Width = 0}
        Public ReadOnly Property MinorTick As New StyleBorder
        Public ReadOnly Property TextAppearance As New StyleText
    End Class

    Public Class StyleSeries
        Public ReadOnly Property Border As New StyleBorder
        Public ReadOnly Property FillStyle As New StyleFill
        Public ReadOnly Property TextAppearance As New StyleText
        Public ReadOnly Property LabelAppearance As New StyleLabel
        Public ReadOnly Property PointMark As New StyleElement With {.Visible = False}
        ''' <summary>Bar width in percent of an item's slot; 0 takes the default 70.</summary>
        Public Property BarWidthPercent As Decimal
        Public Property ShowLabels As Boolean = True
        Public Property ShowLabelConnectors As Boolean
    End Class

End Namespace
