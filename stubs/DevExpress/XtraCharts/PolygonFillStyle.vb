' Stand-in for DevExpress.XtraCharts.PolygonFillStyle: how a polygon is filled.
Namespace DevExpress.XtraCharts
    Public Class PolygonFillStyle
        Inherits FillStyleBase
    End Class
End Namespace
