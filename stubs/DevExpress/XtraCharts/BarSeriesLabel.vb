' Stand-in for DevExpress.XtraCharts.BarSeriesLabel: the labels of bars.
Namespace DevExpress.XtraCharts
    Public Class BarSeriesLabel
        Inherits SeriesLabelBase
    End Class
End Namespace
