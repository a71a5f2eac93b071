' Stand-in for DevExpress.XtraCharts.LegendAlignmentHorizontal: where the legend sits across.
Namespace DevExpress.XtraCharts
    Public Enum LegendAlignmentHorizontal
        LeftOutside
        Left
        Center
        Right
        RightOutside
    End Enum
End Namespace
