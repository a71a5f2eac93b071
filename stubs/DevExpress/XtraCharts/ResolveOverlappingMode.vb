' Stand-in for DevExpress.XtraCharts.ResolveOverlappingMode: what labels do when they overlap.
Namespace DevExpress.XtraCharts
    Public Enum ResolveOverlappingMode
        None
        [Default]
        HideOverlapped
        JustifyAroundPoint
        JustifyAllAroundPoint
    End Enum
End Namespace
