' Stand-in for DevExpress.XtraCharts.XYDiagram: a diagram with an argument axis (X) and a value axis (Y).
Namespace DevExpress.XtraCharts
    Public Class XYDiagram
        Inherits Diagram

        Public Property AxisX As New AxisX
        Public Property AxisY As New AxisY
        Public Property Rotated As Boolean = False
        Public Property EnableZooming As Boolean = False
        Public Property EnableScrolling As Boolean = False
        Public Property EnableAxisXZooming As Boolean = False
        Public Property EnableAxisXScrolling As Boolean = False
        Public Property EnableAxisYZooming As Boolean = False
        Public Property EnableAxisYScrolling As Boolean = False
        Public Property DefaultPane As New XYDiagramPane
        Public Property PaneDistance As Integer = 10

        Friend Chart As ChartControl

        ' The argument and value at a point of the chart window (from the plain drawing).
        Public Function PointToDiagram(ByVal p As Point) As DiagramCoordinates
            If Chart Is Nothing Then Return New DiagramCoordinates
            Return Chart.PointToDiagram(p)
        End Function
    End Class
End Namespace
