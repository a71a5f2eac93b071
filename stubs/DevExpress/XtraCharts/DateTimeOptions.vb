' Stand-in for DevExpress.XtraCharts.DateTimeOptions: how the dates of a label or axis are written.
Namespace DevExpress.XtraCharts
    Public Class DateTimeOptions
        Inherits ChartElement

        Public Property Format As DateTimeFormat = DateTimeFormat.ShortDate
        Public Property FormatString As String = ""
    End Class
End Namespace
