' Stand-in for DevExpress.XtraCharts.ScaleType: how the arguments or values of a series are read.
Namespace DevExpress.XtraCharts
    Public Enum ScaleType
        Qualitative
        Numerical
        DateTime
        Auto
    End Enum
End Namespace
