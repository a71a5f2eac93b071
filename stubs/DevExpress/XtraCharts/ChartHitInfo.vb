' Stand-in for DevExpress.XtraCharts.ChartHitInfo: what lies at a place of a chart (a point of a
' series, a title, the legend, the diagram), from the plain drawing.
Namespace DevExpress.XtraCharts
    ''' <summary>
    ''' Properties here are set by hand, unlike DevExpress, where ChartControl.CalcHitInfo fills
    ''' them read-only; derived In flags test for a set object.
    ''' </summary>
    Public Class ChartHitInfo
        Public Property HitPoint As Point
        Public Property Chart As ChartControl
        Public Property Series As Object
        Public Property SeriesPoint As SeriesPoint
        Public Property ChartTitle As ChartTitle
        Public Property InLegend As Boolean
        Public Property InDiagram As Boolean
        Public Property Diagram As Diagram

        Public ReadOnly Property InSeries As Boolean
            Get
                Return Series IsNot Nothing
            End Get
        End Property

        Public ReadOnly Property InSeriesPoint As Boolean
            Get
                Return SeriesPoint IsNot Nothing
            End Get
        End Property

        Public ReadOnly Property InChartTitle As Boolean
            Get
                Return ChartTitle IsNot Nothing
            End Get
        End Property

        Public ReadOnly Property InChart As Boolean
            Get
                Return Chart IsNot Nothing
            End Get
        End Property

        Public ReadOnly Property HitObject As Object
            Get
                If Series IsNot Nothing Then Return Series
                If ChartTitle IsNot Nothing Then Return ChartTitle
                If InDiagram Then Return Diagram
                Return Chart
            End Get
        End Property
    End Class
End Namespace
