' Stand-in for DevExpress.XtraCharts.SeriesLabelBase: the labels shown at the points of a series.
Namespace DevExpress.XtraCharts
    Public Class SeriesLabelBase
        Inherits ChartElement

        Public Property Visible As Boolean = True
        Public Property LineVisible As Boolean = False
        Public Property LineLength As Integer = 10
        Public Property LineColor As Color = Color.Empty
        Public Property Antialiasing As Boolean = False
        Public Property ResolveOverlappingMode As ResolveOverlappingMode = ResolveOverlappingMode.None
        Public Property Font As Font
        Public Property TextColor As Color = Color.Empty
        Public Property BackColor As Color = Color.Empty
        Public Property Border As New CustomBorder
        Public Property ShowForZeroValues As Boolean = False
        Public Property TextPattern As String = ""
        Public Property TextOrientation As TextOrientation = TextOrientation.Horizontal
        Public Property MaxWidth As Integer = 0
        Public Property MaxLineCount As Integer = 0
    End Class
End Namespace
