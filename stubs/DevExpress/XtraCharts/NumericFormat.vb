' Stand-in for DevExpress.XtraCharts.NumericFormat: how numbers of a chart are written.
Namespace DevExpress.XtraCharts
    Public Enum NumericFormat
        General
        Scientific
        FixedPoint
        Currency
        Percent
        Number
    End Enum
End Namespace
