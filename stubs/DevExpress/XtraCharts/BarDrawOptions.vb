' Stand-in for DevExpress.XtraCharts.BarDrawOptions: how a bar is about to be drawn (colour, fill,
' border).
Namespace DevExpress.XtraCharts
    Public Class BarDrawOptions
        Inherits DrawOptions

        Public Property FillStyle As FillStyle2D = New RectangleFillStyle
        Public Property Border As RectangularBorder = New RectangularBorder
    End Class
End Namespace
