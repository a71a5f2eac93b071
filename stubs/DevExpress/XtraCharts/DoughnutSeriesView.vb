' Stand-in for DevExpress.XtraCharts.DoughnutSeriesView: a pie with a hole.
Namespace DevExpress.XtraCharts
    Public Class DoughnutSeriesView
        Inherits PieSeriesView

        Public Property HoleRadiusPercent As Integer = 60
    End Class
End Namespace
