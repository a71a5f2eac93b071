' Stand-in for DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode: what the user selects, rows or
' cells.
Namespace DevExpress.XtraGrid.Views.Grid
    Public Enum GridMultiSelectMode
        RowSelect
        CellSelect
        CheckBoxRowSelect
    End Enum
End Namespace
