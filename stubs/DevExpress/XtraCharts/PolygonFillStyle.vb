' Stand-in for DevExpress.XtraCharts.PolygonFillStyle: how a polygon (area, pie slice) is filled.
Namespace DevExpress.XtraCharts
    Public Class PolygonFillStyle
        Inherits FillStyle2D

        Protected Overrides Function CreateGradientOptions() As FillOptionsBase
            Return New PolygonGradientFillOptions
        End Function
    End Class
End Namespace
