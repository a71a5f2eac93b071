' Stand-in for DevExpress.XtraCharts.ViewType: the kinds of series views.
Namespace DevExpress.XtraCharts
    ''' <summary>
    ''' This stub has only these kinds, whereas the DevExpress ViewType also has others, such as
    ''' Gantt.
    ''' </summary>
    Public Enum ViewType
        Bar
        StackedBar
        FullStackedBar
        SideBySideStackedBar
        SideBySideFullStackedBar
        Pie
        Doughnut
        Funnel
        Point
        Bubble
        Line
        StepLine
        Spline
        ScatterLine
        Area
        StepArea
        SplineArea
        StackedArea
        StackedSplineArea
        FullStackedArea
        FullStackedSplineArea
        RangeBar
        SideBySideRangeBar
        RangeArea
        Stock
        CandleStick
        Bar3D
        StackedBar3D
        FullStackedBar3D
        ManhattanBar
        Pie3D
        Doughnut3D
        Line3D
        Area3D
        Radar
        RadarArea
        RadarLine
        RadarPoint
    End Enum
End Namespace
