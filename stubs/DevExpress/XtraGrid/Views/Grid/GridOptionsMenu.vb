' Stand-in for DevExpress.XtraGrid.Views.Grid.GridOptionsMenu: the context menus offered to the
' user.
Imports DevExpress.XtraGrid.Views.Base

Namespace DevExpress.XtraGrid.Views.Grid
    Public Class GridOptionsMenu
        Inherits ViewBaseOptions

        ''' <summary>
        ''' Unlike in DevExpress, these raise no Changed.
        ''' </summary>
        Public Property EnableColumnMenu As Boolean = True
        Public Property EnableGroupPanelMenu As Boolean = True
        Public Property EnableFooterMenu As Boolean = True
        Public Property ShowGroupSortSummaryItems As Boolean = True
        Public Property ShowDateTimeGroupIntervalItems As Boolean = True
    End Class
End Namespace
