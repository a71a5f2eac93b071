' Stand-in for DevExpress.XtraCharts.PieDrawOptions: how a pie slice is about to be drawn.
Namespace DevExpress.XtraCharts
    Public Class PieDrawOptions
        Inherits DrawOptions

        Public Property FillStyle As FillStyle2D = New PolygonFillStyle
        Public Property Border As CustomBorder = New CustomBorder
    End Class
End Namespace
