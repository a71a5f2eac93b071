' Stand-in for DevExpress.XtraCharts.PieSeriesLabel: the labels of pie slices.
Namespace DevExpress.XtraCharts
    Public Class PieSeriesLabel
        Inherits SeriesLabelBase

        Public Property Position As PieSeriesLabelPosition = PieSeriesLabelPosition.Outside
        Public Property ColumnIndent As Integer = 10
    End Class
End Namespace
