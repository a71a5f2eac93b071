' Stand-in for DevExpress.XtraCharts.PolygonGradientFillOptions: a gradient fill of a polygon.
Namespace DevExpress.XtraCharts
    Public Class PolygonGradientFillOptions
        Inherits FillOptionsBase

        Public Property GradientMode As PolygonGradientMode = PolygonGradientMode.TopToBottom
        Public Property Color2 As Color = Color.Empty
    End Class
End Namespace
