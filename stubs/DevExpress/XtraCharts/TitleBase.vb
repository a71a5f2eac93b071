' Stand-in for DevExpress.XtraCharts.Title: a text of a chart (chart, series, axis or line title).
Namespace DevExpress.XtraCharts
    Public Class TitleBase
        Inherits ChartElement

        Public Property Text As String = ""
        Public Property Font As Font
        Public Property TextColor As Color = Color.Empty
        Public Property Visible As Boolean = True
        Public Property Antialiasing As Boolean = True
    End Class
End Namespace
