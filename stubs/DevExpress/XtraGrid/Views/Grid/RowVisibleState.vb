' Stand-in for DevExpress.XtraGrid.Views.Grid.RowVisibleState: whether a row shows in the grid.
Namespace DevExpress.XtraGrid.Views.Grid
    Public Enum RowVisibleState
        Hidden
        Visible
        Partially
    End Enum
End Namespace
