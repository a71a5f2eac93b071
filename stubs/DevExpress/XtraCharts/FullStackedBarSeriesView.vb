' Stand-in for DevExpress.XtraCharts.FullStackedBarSeriesView: bars of several series stacked to 100%.
Namespace DevExpress.XtraCharts
    Public Class FullStackedBarSeriesView
        Inherits StackedBarSeriesView
    End Class
End Namespace
