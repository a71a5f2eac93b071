' Stand-in for DevExpress.XtraGrid.Views.Layout.LayoutViewMode: how a layout view arranges its
' cards.
Namespace DevExpress.XtraGrid.Views.Layout
    Public Enum LayoutViewMode
        SingleRecord
        Row
        Column
        MultiRow
        MultiColumn
        Carousel
    End Enum
End Namespace
