' Stand-in for DevExpress.XtraCharts.Strip: a band across the diagram between two values of an axis.
Namespace DevExpress.XtraCharts
    Public Class Strip
        Inherits ChartElement

        Public Property Name As String = ""
        Public Property MinLimit As New StripLimit
        Public Property MaxLimit As New StripLimit
        Public Property ShowAxisLabel As Boolean = False
        Public Property ShowInLegend As Boolean = True
        Public Property LegendText As String = ""
        Public Property Color As Color = Color.Empty
        Public Property Visible As Boolean = True
        Public Property FillStyle As New RectangleFillStyle

        Public Sub New()
        End Sub

        Public Sub New(ByVal name As String)
            Me.Name = name
        End Sub

        Public Sub New(ByVal name As String, ByVal minValue As Object, ByVal maxValue As Object)
            Me.Name = name
            MinLimit.AxisValue = minValue
            MaxLimit.AxisValue = maxValue
        End Sub
    End Class
End Namespace
