' Stand-in for DevExpress.XtraCharts.AxisAlignment: where an axis sits.
Namespace DevExpress.XtraCharts
    Public Enum AxisAlignment
        Near
        Far
        Zero
    End Enum
End Namespace
