' Stand-in for DevExpress.XtraCharts.PieSeriesView: a pie of the first values of the points.
Namespace DevExpress.XtraCharts
    ''' <summary>
    ''' Pie view holding slice settings; CreateLabel gives a PieSeriesLabel and DrawKind reports
    ''' ViewType.Pie.
    ''' </summary>
    Public Class PieSeriesView
        Inherits SeriesViewBase

        Public Property RuntimeExploding As Boolean = False
        Public Property Border As New CustomBorder
        Public Property FillStyle As New PolygonFillStyle
        Public Property ExplodeMode As PieExplodeMode = PieExplodeMode.None
        Public Property ExplodedDistancePercentage As Double = 10
        Public Property Rotation As Integer = 0
        Public Property HeightToWidthRatio As Double = 1

        Private ReadOnly mTitles As New SeriesTitleCollection

        Public ReadOnly Property Titles As SeriesTitleCollection
            Get
                Return mTitles
            End Get
        End Property

        Friend Overrides Function CreateLabel() As SeriesLabelBase
            Return New PieSeriesLabel
        End Function

        Friend Overrides ReadOnly Property DrawKind As ViewType
            Get
                Return ViewType.Pie
            End Get
        End Property
    End Class
End Namespace
