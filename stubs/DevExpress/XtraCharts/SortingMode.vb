' Stand-in for DevExpress.XtraCharts.SortingMode: the order of a series' points.
Namespace DevExpress.XtraCharts
    Public Enum SortingMode
        None
        Ascending
        Descending
    End Enum
End Namespace
