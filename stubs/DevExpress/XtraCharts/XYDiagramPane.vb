' Stand-in for DevExpress.XtraCharts.XYDiagramPane: the panel behind the series of an XY diagram.
Namespace DevExpress.XtraCharts
    Public Class XYDiagramPane
        Inherits ChartElement

        Public Property BackColor As Color = Color.Empty
        Public Property FillStyle As New RectangleFillStyle
        Public Property BorderVisible As Boolean = True
        Public Property BorderColor As Color = Color.Empty
        Public Property Name As String = ""
    End Class
End Namespace
