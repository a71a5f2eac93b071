' Stand-in for DevExpress.XtraCharts.StackedBarSeriesView: bars of several series stacked.
Namespace DevExpress.XtraCharts
    Public Class StackedBarSeriesView
        Inherits BarSeriesView

        Friend Overrides Function CreateLabel() As SeriesLabelBase
            Return New StackedBarSeriesLabel
        End Function

        Friend Overrides ReadOnly Property DrawKind As ViewType
            Get
                Return ViewType.StackedBar
            End Get
        End Property
    End Class
End Namespace
