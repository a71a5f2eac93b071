' Stand-in for DevExpress.XtraGrid.ColumnSortMode: what a column sorts by: its values, its texts,
' or the code (CustomColumnSort).
Namespace DevExpress.XtraGrid
    Public Enum ColumnSortMode
        [Default]
        Value
        DisplayText
        Custom
    End Enum
End Namespace
