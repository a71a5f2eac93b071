' Stand-in for DevExpress.XtraCharts.AreaSeriesView: a filled area under the points.
Namespace DevExpress.XtraCharts
    Public Class AreaSeriesView
        Inherits LineSeriesView

        Public Property FillStyle As New PolygonFillStyle
        Public Property Border As New CustomBorder
        Public Property Transparency As Byte = 135
    End Class
End Namespace
