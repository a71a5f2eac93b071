' Stand-in for DevExpress.XtraGrid.Views.Grid.GridOptionsDetail: how detail views show (the
' stand-in shows none).
Imports DevExpress.XtraGrid.Views.Base

Namespace DevExpress.XtraGrid.Views.Grid
    Public Class GridOptionsDetail
        Inherits ViewBaseOptions

        Public Property ShowDetailTabs As Boolean = True
        Public Property EnableMasterViewMode As Boolean = True
        Public Property AllowZoomDetail As Boolean = True
    End Class
End Namespace
