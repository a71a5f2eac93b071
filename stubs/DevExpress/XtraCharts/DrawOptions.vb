' Stand-in for DevExpress.XtraCharts.DrawOptions: how a point is about to be drawn; code may change
' it in CustomDrawSeriesPoint (its colour is the one drawn).
Namespace DevExpress.XtraCharts
    Public Class DrawOptions
        Public Property Color As Color
    End Class
End Namespace
