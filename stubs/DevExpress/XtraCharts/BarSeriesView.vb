' Stand-in for DevExpress.XtraCharts.BarSeriesView: bars.
Namespace DevExpress.XtraCharts
    ''' <summary>
    ''' DrawXY ignores BarWidth, Transparency and ColorEach, unlike DevExpress.
    ''' </summary>
    Public Class BarSeriesView
        Inherits SeriesViewBase

        Public Property FillStyle As New RectangleFillStyle
        Public Property Border As New RectangularBorder
        Public Property BarWidth As Double = 0.6
        Public Property Transparency As Byte = 0
        Public Property ColorEach As Boolean = False

        Friend Overrides Function CreateLabel() As SeriesLabelBase
            Return New SideBySideBarSeriesLabel
        End Function

        Friend Overrides ReadOnly Property DrawKind As ViewType
            Get
                Return ViewType.Bar
            End Get
        End Property
    End Class
End Namespace
