' Stand-in for DevExpress.XtraCharts.FillMode: how a surface of a chart is filled.
Namespace DevExpress.XtraCharts
    Public Enum FillMode
        Empty
        Solid
        Gradient
        Hatch
    End Enum
End Namespace
