' Stand-in for DevExpress.XtraCharts.DateTimeMeasurementUnit: the unit of a date axis.
Namespace DevExpress.XtraCharts
    Public Enum DateTimeMeasurementUnit
        Millisecond
        Second
        Minute
        Hour
        Day
        Week
        Month
        Quarter
        Year
    End Enum
End Namespace
