' Stand-in for DevExpress.XtraCharts.FillStyle2D: the fill of a flat surface.
Namespace DevExpress.XtraCharts
    Public Class FillStyle2D
        Inherits FillStyleBase
    End Class
End Namespace
