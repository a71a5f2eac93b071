' Stand-in for DevExpress.XtraGrid.Views.Layout.LayoutViewOptionsMultiRecordMode: how many cards a
' layout view shows at once (kept as set).
Imports DevExpress.XtraGrid.Views.Base

Namespace DevExpress.XtraGrid.Views.Layout
    Public Class LayoutViewOptionsMultiRecordMode
        Inherits ViewBaseOptions

        Public Property MaxCardColumns As Integer
        Public Property MaxCardRows As Integer
        Public Property StretchCardToViewHeight As Boolean
        Public Property StretchCardToViewWidth As Boolean
    End Class
End Namespace
