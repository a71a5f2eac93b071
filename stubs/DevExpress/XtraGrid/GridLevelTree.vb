' Stand-in for DevExpress.XtraGrid.GridLevelTree: the root of the levels of a grid control.
Namespace DevExpress.XtraGrid
    Public Class GridLevelTree
        Inherits GridLevelNode
    End Class
End Namespace
