' Stand-in for DevExpress.XtraCharts.BorderBase: the border of a chart element.
Namespace DevExpress.XtraCharts
    Public Class BorderBase
        Inherits ChartElement

        Public Property Visible As Boolean = True
        Public Property Color As Color = Color.Empty
        Public Property Thickness As Integer = 1
    End Class
End Namespace
