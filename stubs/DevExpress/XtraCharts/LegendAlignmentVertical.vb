' Stand-in for DevExpress.XtraCharts.LegendAlignmentVertical: where the legend sits up and down.
Namespace DevExpress.XtraCharts
    Public Enum LegendAlignmentVertical
        TopOutside
        Top
        Center
        Bottom
        BottomOutside
    End Enum
End Namespace
