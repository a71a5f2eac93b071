' Stand-in for DevExpress.XtraCharts.ScaleBreakStyle: how a break of an axis is drawn.
Namespace DevExpress.XtraCharts
    Public Enum ScaleBreakStyle
        Straight
        Ragged
        Waved
    End Enum
End Namespace
