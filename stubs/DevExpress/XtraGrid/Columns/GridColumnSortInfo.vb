' Stand-in for DevExpress.XtraGrid.Columns.GridColumnSortInfo: a column and the order the view
' sorts it in.
Imports DevExpress.Data

Namespace DevExpress.XtraGrid.Columns
    Public Class GridColumnSortInfo
        Public Sub New(ByVal column As GridColumn, ByVal sortOrder As ColumnSortOrder)
            Me.Column = column
            Me.SortOrder = sortOrder
        End Sub

        Public ReadOnly Property Column As GridColumn
        Public Property SortOrder As ColumnSortOrder
    End Class
End Namespace
