' Stand-in for DevExpress.XtraCharts.RectangleGradientFillOptions: a gradient fill of a rectangle.
Namespace DevExpress.XtraCharts
    Public Class RectangleGradientFillOptions
        Inherits FillOptionsBase

        Public Property GradientMode As RectangleGradientMode = RectangleGradientMode.TopToBottom
        Public Property Color2 As Color = Color.Empty
    End Class
End Namespace
