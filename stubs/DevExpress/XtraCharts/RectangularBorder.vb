' Stand-in for DevExpress.XtraCharts.RectangularBorder: the border of a rectangle.
Namespace DevExpress.XtraCharts
    Public Class RectangularBorder
        Inherits BorderBase
    End Class
End Namespace
