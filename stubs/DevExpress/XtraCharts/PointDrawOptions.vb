' Stand-in for DevExpress.XtraCharts.PointDrawOptions: how a point or line point is about to be
' drawn.
Namespace DevExpress.XtraCharts
    Public Class PointDrawOptions
        Inherits DrawOptions

        Public Property Marker As Marker = New Marker
    End Class
End Namespace
