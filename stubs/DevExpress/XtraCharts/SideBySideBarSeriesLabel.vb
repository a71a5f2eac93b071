' Stand-in for DevExpress.XtraCharts.SideBySideBarSeriesLabel: the labels of side-by-side bars.
Namespace DevExpress.XtraCharts
    Public Class SideBySideBarSeriesLabel
        Inherits BarSeriesLabel

        Public Property Position As BarSeriesLabelPosition = BarSeriesLabelPosition.Top
        Public Property Indent As Integer = 2
    End Class
End Namespace
