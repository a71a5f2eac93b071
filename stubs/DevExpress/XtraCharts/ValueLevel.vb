' Stand-in for DevExpress.XtraCharts.ValueLevel: which value of a point (the first, the second...).
Namespace DevExpress.XtraCharts
    Public Enum ValueLevel
        Value
        Value_1
        Value_2
        Value_3
        Value_4
    End Enum
End Namespace
