' Stand-in for DevExpress.XtraGrid.Views.Grid.GridOptionsHint: which hints a grid view shows.
Imports DevExpress.XtraGrid.Views.Base

Namespace DevExpress.XtraGrid.Views.Grid
    Public Class GridOptionsHint
        Inherits ViewBaseOptions

        Public Property ShowColumnHeaderHints As Boolean = True
        Public Property ShowCellHints As Boolean = True
        Public Property ShowFooterHints As Boolean = True
    End Class
End Namespace
