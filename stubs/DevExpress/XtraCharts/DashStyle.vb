' Stand-in for DevExpress.XtraCharts.DashStyle: the dash pattern of a chart line.
Namespace DevExpress.XtraCharts
    Public Enum DashStyle
        Empty
        Solid
        Dash
        Dot
        DashDot
        DashDotDot
    End Enum
End Namespace
