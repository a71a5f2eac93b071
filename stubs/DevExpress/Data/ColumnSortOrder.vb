' Stand-in for DevExpress.Data.ColumnSortOrder.
Namespace DevExpress.Data
    Public Enum ColumnSortOrder
        None
        Ascending
        Descending
    End Enum
End Namespace
