' Stand-in for DevExpress.XtraGrid.Views.Base.ShowButtonModeEnum: when a cell's editor buttons show.
Namespace DevExpress.XtraGrid.Views.Base
    Public Enum ShowButtonModeEnum
        [Default]
        ShowAlways
        ShowForFocusedRow
        ShowForFocusedCell
        ShowOnlyInEditor
    End Enum
End Namespace
