' Stand-in for DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle: how the focus is drawn.
Namespace DevExpress.XtraGrid.Views.Grid
    Public Enum DrawFocusRectStyle
        None
        CellFocus
        RowFocus
        RowFullFocus
    End Enum
End Namespace
