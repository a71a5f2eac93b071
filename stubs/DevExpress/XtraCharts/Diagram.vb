' Stand-in for DevExpress.XtraCharts.Diagram: the area where a chart draws its series.
Namespace DevExpress.XtraCharts
    Public Class Diagram
        Inherits ChartElement
    End Class
End Namespace
