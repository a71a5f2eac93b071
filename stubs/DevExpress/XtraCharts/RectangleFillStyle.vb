' Stand-in for DevExpress.XtraCharts.RectangleFillStyle: how a rectangle is filled.
Namespace DevExpress.XtraCharts
    Public Class RectangleFillStyle
        Inherits FillStyleBase
    End Class
End Namespace
