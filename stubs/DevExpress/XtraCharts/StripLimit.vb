' Stand-in for DevExpress.XtraCharts.Limit: an end of a strip of an axis.
Namespace DevExpress.XtraCharts
    Public Class StripLimit
        Inherits ChartElement

        Public Property Enabled As Boolean = True
        Public Property AxisValue As Object
    End Class
End Namespace
