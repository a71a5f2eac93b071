' Stand-in for DevExpress.XtraCharts.GridLines: the grid lines across the diagram from an axis.
Namespace DevExpress.XtraCharts
    Public Class GridLines
        Inherits ChartElement

        Public Property Visible As Boolean = False
        Public Property MinorVisible As Boolean = False
        Public Property Color As Color = Color.Empty
        Public Property LineStyle As New LineStyle
    End Class
End Namespace
