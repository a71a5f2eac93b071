' Stand-in for DevExpress.XtraGrid.Views.Layout.LayoutViewField: the place of a column in the card
' of a layout view.
Namespace DevExpress.XtraGrid.Views.Layout
    Public Class LayoutViewField
        Inherits DevExpress.XtraLayout.LayoutControlItem

        Public Property EditorPreferredWidth As Integer
    End Class
End Namespace
