' Stand-in for DevExpress.XtraCharts.Marker: the marker drawn at a point.
Namespace DevExpress.XtraCharts
    ''' <summary>
    ''' Holds a point marker's settings.
    ''' </summary>
    Public Class Marker
        Inherits ChartElement

        Public Property Visible As Boolean = True
        Public Property Size As Integer = 8
        Public Property Kind As MarkerKind = MarkerKind.Circle
        Public Property Color As Color = Color.Empty
        Public Property BorderVisible As Boolean = True
        Public Property BorderColor As Color = Color.Empty
    End Class
End Namespace
