' Stand-in for DevExpress.XtraCharts.LineSeriesView: points joined by a line.
Namespace DevExpress.XtraCharts
    ''' <summary>
    ''' Line view; DrawKind reports ViewType.Line.
    ''' </summary>
    Public Class LineSeriesView
        Inherits PointSeriesView

        Public Property LineMarkerOptions As New Marker
        Public Property LineStyle As New LineStyle
        Public Property MarkerVisibility As Utils.DefaultBoolean = Utils.DefaultBoolean.Default

        Friend Overrides ReadOnly Property DrawKind As ViewType
            Get
                Return ViewType.Line
            End Get
        End Property
    End Class
End Namespace
