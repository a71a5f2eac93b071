' Stand-in for DevExpress.XtraCharts.LineStyle: the dash pattern and thickness of a line.
Namespace DevExpress.XtraCharts
    Public Class LineStyle
        Inherits ChartElement

        Public Property DashStyle As DashStyle = DashStyle.Solid
        Public Property Thickness As Integer = 1
    End Class
End Namespace
