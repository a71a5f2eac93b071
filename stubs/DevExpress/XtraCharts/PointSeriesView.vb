' Stand-in for DevExpress.XtraCharts.PointSeriesView: points with markers.
Namespace DevExpress.XtraCharts
    Public Class PointSeriesView
        Inherits SeriesViewBase

        Public Property PointMarkerOptions As New Marker
        Public Property ColorEach As Boolean = False
    End Class
End Namespace
