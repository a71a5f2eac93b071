' Stand-in for DevExpress.XtraGrid.Views.Layout.LayoutViewOptionsView: how a layout view shows its
' cards (kept as set).
Imports DevExpress.XtraGrid.Views.Base

Namespace DevExpress.XtraGrid.Views.Layout
    Public Class LayoutViewOptionsView
        Inherits ViewBaseOptions

        Public Property ViewMode As LayoutViewMode = LayoutViewMode.SingleRecord
        Public Property CardArrangeRule As LayoutCardArrangeRule = LayoutCardArrangeRule.ShowWholeCards
        Public Property ShowCardLines As Boolean = True
        Public Property ShowHeaderPanel As Boolean = True
        Public Property ShowCardCaption As Boolean = True
        Public Property ShowCardExpandButton As Boolean = True
        Public Property ShowFilterPanelMode As ShowFilterPanelMode = ShowFilterPanelMode.Default
    End Class
End Namespace
