' Stand-in for DevExpress.XtraGrid.Views.Grid.GridMenuType: where a grid's context menu was asked
' for.
Namespace DevExpress.XtraGrid.Views.Grid
    Public Enum GridMenuType
        User
        Summary
        Column
        Group
        Row
        AutoFilter
    End Enum
End Namespace
