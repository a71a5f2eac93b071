' Stand-in for DevExpress.XtraCharts.SeriesPointKey: what a series' points are sorted on.
Namespace DevExpress.XtraCharts
    Public Enum SeriesPointKey
        Argument
        Value_1
        Value_2
        Value_3
        Value_4
    End Enum
End Namespace
