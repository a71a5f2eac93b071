' Stand-in for DevExpress.XtraCharts.ChartTitleDockStyle: where a title sits.
Namespace DevExpress.XtraCharts
    Public Enum ChartTitleDockStyle
        Top
        Bottom
        Left
        Right
    End Enum
End Namespace
