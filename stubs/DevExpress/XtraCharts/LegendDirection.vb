' Stand-in for DevExpress.XtraCharts.LegendDirection: the order of the legend items.
Namespace DevExpress.XtraCharts
    Public Enum LegendDirection
        TopToBottom
        BottomToTop
        LeftToRight
        RightToLeft
    End Enum
End Namespace
