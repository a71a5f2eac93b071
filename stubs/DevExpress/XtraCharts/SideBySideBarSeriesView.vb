' Stand-in for DevExpress.XtraCharts.SideBySideBarSeriesView: bars of several series side by side.
Namespace DevExpress.XtraCharts
    Public Class SideBySideBarSeriesView
        Inherits BarSeriesView

        Public Property BarDistance As Double = 0
        Public Property BarDistanceFixed As Integer = 1
        Public Property EqualBarWidth As Boolean = True
    End Class
End Namespace
