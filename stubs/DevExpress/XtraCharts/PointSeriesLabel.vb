' Stand-in for DevExpress.XtraCharts.PointSeriesLabel: the labels of points and lines.
Namespace DevExpress.XtraCharts
    Public Class PointSeriesLabel
        Inherits SeriesLabelBase

        Public Property Angle As Integer = 45
    End Class
End Namespace
