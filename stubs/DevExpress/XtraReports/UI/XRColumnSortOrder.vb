' Stand-in for DevExpress.XtraReports.UI.XRColumnSortOrder: the order of a group or sort field.
Namespace DevExpress.XtraReports.UI
    Public Enum XRColumnSortOrder
        None
        Ascending
        Descending
    End Enum
End Namespace
