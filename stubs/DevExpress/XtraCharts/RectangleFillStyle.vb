' Stand-in for DevExpress.XtraCharts.RectangleFillStyle: how a rectangle (bar, pane) is filled.
Namespace DevExpress.XtraCharts
    Public Class RectangleFillStyle
        Inherits FillStyle2D
    End Class
End Namespace
