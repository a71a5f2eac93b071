' Stand-in for DevExpress.XtraCharts.PieSeriesLabelPosition: where the labels of a pie sit.
Namespace DevExpress.XtraCharts
    Public Enum PieSeriesLabelPosition
        Outside
        Inside
        TwoColumns
        Radial
        Tangent
    End Enum
End Namespace
