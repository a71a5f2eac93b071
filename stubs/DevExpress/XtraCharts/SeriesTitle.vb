' Stand-in for DevExpress.XtraCharts.SeriesTitle: a title of a series (of a pie).
Namespace DevExpress.XtraCharts
    Public Class SeriesTitle
        Inherits TitleBase

        Public Property Dock As ChartTitleDockStyle = ChartTitleDockStyle.Top
        Public Property Alignment As StringAlignment = StringAlignment.Center
        Public Property WordWrap As Boolean = False
    End Class
End Namespace
