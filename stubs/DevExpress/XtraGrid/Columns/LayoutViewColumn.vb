' Stand-in for DevExpress.XtraGrid.Columns.LayoutViewColumn: a column of a layout view, shown in
' its card by its field (LayoutViewField).
Namespace DevExpress.XtraGrid.Columns
    Public Class LayoutViewColumn
        Inherits GridColumn

        Public Property LayoutViewField As DevExpress.XtraGrid.Views.Layout.LayoutViewField
    End Class
End Namespace
