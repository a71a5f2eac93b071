' Stand-in for DevExpress.XtraCharts.DateTimeFormat: how dates of a chart are written.
Namespace DevExpress.XtraCharts
    Public Enum DateTimeFormat
        ShortDate
        LongDate
        ShortTime
        LongTime
        General
        MonthAndDay
        MonthAndYear
        QuarterAndYear
        Custom
    End Enum
End Namespace
