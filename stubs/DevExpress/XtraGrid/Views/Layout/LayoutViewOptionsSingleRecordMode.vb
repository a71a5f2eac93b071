' Stand-in for DevExpress.XtraGrid.Views.Layout.LayoutViewOptionsSingleRecordMode: how a layout
' view stretches its one card (kept as set).
Imports DevExpress.XtraGrid.Views.Base

Namespace DevExpress.XtraGrid.Views.Layout
    Public Class LayoutViewOptionsSingleRecordMode
        Inherits ViewBaseOptions

        Public Property StretchCardToViewHeight As Boolean
        Public Property StretchCardToViewWidth As Boolean
    End Class
End Namespace
