' Stand-in for DevExpress.XtraCharts.BarSeriesLabelPosition: where the label of a bar sits.
Namespace DevExpress.XtraCharts
    Public Enum BarSeriesLabelPosition
        Top
        Center
        TopInside
        BottomInside
        Auto
    End Enum
End Namespace
