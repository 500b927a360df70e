' Stands in for Telerik UI for WinForms (not available here): the chart model (Telerik.Charting) behind RadChart: series, items, axes, plot area, data manager.
Imports Telerik.Charting.Styles

Namespace Telerik.Charting

    Public Enum ChartSeriesType
        Bar
        Line
        Pie
    End Enum

    Public Enum ChartYAxisType
        Primary
        Secondary
    End Enum

    Public Class GradientElement
        Public Property Color As Color
        Public Property Position As Single
    End Class

    ''' <summary>One value of a series; DataBind makes one per data row.</summary>
    Public Class ChartSeriesItem
        Public Property YValue As Double
        ''' <summary>Text of the DataManager.LabelsColumn cell (pie labels).</summary>
        Public Property Label As String
        ''' <summary>Text of the XAxis.DataLabelsColumn cell.</summary>
        Friend AxisText As String

        Public Sub New()
        End Sub

        Public Sub New(yValue As Double, label As String)
            Me.YValue = yValue
            Me.Label = label
        End Sub
    End Class

    Public Class ChartSeries
        ''' <summary>Names the data column DataBind reads the values from.</summary>
        Public Property Name As String = ""
        Public ReadOnly Property Appearance As New StyleSeries
        Public ReadOnly Property Items As New List(Of ChartSeriesItem)
        Friend IsDataBound As Boolean
    End Class

    Public Class ChartSeriesCollection
        Inherits List(Of ChartSeries)

        ''' <summary>Empties the series that DataBind filled.</summary>
        Public Sub ClearDataBoundState()
            For Each s In Me
                If s.IsDataBound Then s.Items.Clear()
                s.IsDataBound = False
            Next
        End Sub
    End Class

    Public Class ChartDataManager
        ''' <summary>A DataTable or a DataView (read in the view's sort order).</summary>
        Public Property DataSource As Object
        Public Property LabelsColumn As String
    End Class

    Public Class ChartTextBlock
        Public Property Text As String = ""
        Public ReadOnly Property Appearance As New StyleText
    End Class

    ''' <summary>A titled box: the chart title, the legend, an axis label.</summary>
    Public Class ChartLabel
        Public ReadOnly Property Appearance As New StyleElement
        Public ReadOnly Property TextBlock As New ChartTextBlock
        Public Property Visible As Boolean = True
    End Class

    ''' <summary>With AutoScale the range and step follow the data at DataBind and at each drawing.</summary>
    Public Class ChartAxis
        Public ReadOnly Property Appearance As New StyleAxis
        Public ReadOnly Property AxisLabel As New ChartLabel
        Public Property Visible As ChartAxisVisibility
        Public Property AutoScale As Boolean = True
        Public Property MinValue As Double
        Public Property MaxValue As Double = 1
        Public Property [Step] As Double = 0.2
        Public Property YAxisType As ChartYAxisType
        Public Property DataLabelsColumn As String
    End Class

    Public Class ChartPlotArea
        Public ReadOnly Property Appearance As New StyleElement
        Public ReadOnly Property XAxis As New ChartAxis
        Public ReadOnly Property YAxis As New ChartAxis
        Public ReadOnly Property YAxis2 As New ChartAxis With {.YAxisType = ChartYAxisType.Secondary}

        Public Sub New()
            With Appearance.Dimensions.Margins
                .Left = Unit.Percentage(10)
                .Right = Unit.Percentage(10)
                .Top = Unit.Percentage(15)
                .Bottom = Unit.Percentage(15)
            End With
        End Sub
    End Class

End Namespace
