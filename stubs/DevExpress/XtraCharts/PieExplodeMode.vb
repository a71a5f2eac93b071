' Stand-in for DevExpress.XtraCharts.PieExplodeMode: which slices of a pie are pulled out.
Namespace DevExpress.XtraCharts
    Public Enum PieExplodeMode
        None
        All
        MinValue
        MaxValue
        UsePoints
        UseFilters
    End Enum
End Namespace
