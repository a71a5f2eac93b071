' Stand-in for DevExpress.XtraCharts.Legend: the legend of a chart (the series names and colours).
Namespace DevExpress.XtraCharts
    ''' <summary>
    ''' Holds the legend's settings as plain properties with their defaults.
    ''' </summary>
    Public Class Legend
        Inherits ChartElement

        Public Property Visible As Boolean = True
        Public Property AlignmentHorizontal As LegendAlignmentHorizontal = LegendAlignmentHorizontal.RightOutside
        Public Property AlignmentVertical As LegendAlignmentVertical = LegendAlignmentVertical.Top
        Public Property Direction As LegendDirection = LegendDirection.TopToBottom
        Public Property Font As Font
        Public Property TextColor As Color = Color.Empty
        Public Property BackColor As Color = Color.Empty
        Public Property Border As New RectangularBorder
        Public Property EquallySpacedItems As Boolean = True
        Public Property MaxHorizontalPercentage As Double = 100
        Public Property MaxVerticalPercentage As Double = 100
        Public Property FillStyle As New RectangleFillStyle
        Public Property Antialiasing As Boolean = False
        Public Property UseCheckBoxes As Boolean = False
    End Class
End Namespace
