' Stand-in for DevExpress.XtraGrid.Views.Grid.ViewInfo.GridHitTest: what is under a point of a
' grid.
Namespace DevExpress.XtraGrid.Views.Grid.ViewInfo
    Public Enum GridHitTest
        None
        Column
        ColumnEdge
        RowCell
        Row
        RowIndicator
        GroupPanel
        EmptyRow
        VScrollBar
        HScrollBar
    End Enum
End Namespace
