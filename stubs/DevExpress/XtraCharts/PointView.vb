' Stand-in for DevExpress.XtraCharts.PointView: what the label of a point shows.
Namespace DevExpress.XtraCharts
    Public Enum PointView
        Undefined
        Argument
        Values
        ArgumentAndValues
        SeriesName
    End Enum
End Namespace
