' Stand-in for DevExpress.XtraCharts.StackedBarSeriesLabel: the labels of stacked bars.
Namespace DevExpress.XtraCharts
    Public Class StackedBarSeriesLabel
        Inherits SideBySideBarSeriesLabel
    End Class
End Namespace
