' Stand-in for DevExpress.XtraCharts.ScaleBreakOptions: how breaks of an axis are drawn.
Namespace DevExpress.XtraCharts
    Public Class ScaleBreakOptions
        Inherits ChartElement

        Public Property Style As ScaleBreakStyle = ScaleBreakStyle.Ragged
        Public Property Color As Color = Color.Empty
        Public Property SizeInPixels As Integer = 5
    End Class
End Namespace
