' Part of the XtraCharts stand-in: the view of each kind of series (ViewType).
Namespace DevExpress.XtraCharts
    Friend Class SeriesViewFactory
        Public Shared Function Create(ByVal kind As ViewType) As SeriesViewBase
            ' Kinds share views in this stub: Pie3D and Funnel get PieSeriesView, and Stock and
            ' CandleStick get LineSeriesView. DevExpress gives them their own classes, such as
            ' FunnelSeriesView.
            Select Case kind
                Case ViewType.StackedBar, ViewType.SideBySideStackedBar, ViewType.StackedBar3D
                    Return New StackedBarSeriesView
                Case ViewType.FullStackedBar, ViewType.SideBySideFullStackedBar, ViewType.FullStackedBar3D
                    Return New FullStackedBarSeriesView
                Case ViewType.Bar, ViewType.Bar3D, ViewType.ManhattanBar, ViewType.RangeBar, ViewType.SideBySideRangeBar
                    Return New SideBySideBarSeriesView
                Case ViewType.Pie, ViewType.Pie3D, ViewType.Funnel
                    Return New PieSeriesView
                Case ViewType.Doughnut, ViewType.Doughnut3D
                    Return New DoughnutSeriesView
                Case ViewType.Point, ViewType.Bubble, ViewType.RadarPoint
                    Return New PointSeriesView
                Case ViewType.Spline
                    Return New SplineSeriesView
                Case ViewType.Area, ViewType.StepArea, ViewType.SplineArea, ViewType.StackedArea, ViewType.StackedSplineArea,
                     ViewType.FullStackedArea, ViewType.FullStackedSplineArea, ViewType.RangeArea, ViewType.Area3D, ViewType.RadarArea
                    Return New AreaSeriesView
                Case Else
                    Return New LineSeriesView
            End Select
        End Function
    End Class
End Namespace
