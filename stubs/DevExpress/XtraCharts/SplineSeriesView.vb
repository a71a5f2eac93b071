' Stand-in for DevExpress.XtraCharts.SplineSeriesView: points joined by a smooth line.
Namespace DevExpress.XtraCharts
    Public Class SplineSeriesView
        Inherits LineSeriesView

        Public Property LineTensionPercent As Integer = 80
    End Class
End Namespace
