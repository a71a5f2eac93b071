' Stand-in for DevExpress.XtraCharts.PercentOptions: whether pie labels show values as percentages.
Namespace DevExpress.XtraCharts
    Public Class PercentOptions
        Inherits ChartElement

        Public Property ValueAsPercent As Boolean = True
        Public Property PercentageAccuracy As Integer = 2
    End Class
End Namespace
