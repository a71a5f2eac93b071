' Stand-in for DevExpress.XtraCharts.Tickmarks: the tick marks of an axis.
Namespace DevExpress.XtraCharts
    Public Class Tickmarks
        Inherits ChartElement

        Public Property Visible As Boolean = True
        Public Property MinorVisible As Boolean = True
        Public Property Length As Integer = 5
        Public Property MinorLength As Integer = 2
    End Class
End Namespace
