' Stand-in for DevExpress.XtraGrid.Views.Base.CustomColumnSortEventArgs: two values of a column
' that sorts its own way (SortMode Custom): the handler sets Result (-1, 0, 1) and Handled.
Imports DevExpress.Data
Imports DevExpress.XtraGrid.Columns

Namespace DevExpress.XtraGrid.Views.Base
    Public Class CustomColumnSortEventArgs
        Inherits EventArgs

        Public Sub New(ByVal column As GridColumn, ByVal value1 As Object, ByVal value2 As Object, ByVal listSourceRowIndex1 As Integer, ByVal listSourceRowIndex2 As Integer, ByVal sortOrder As ColumnSortOrder)
            Me.Column = column
            Me.Value1 = value1
            Me.Value2 = value2
            Me.ListSourceRowIndex1 = listSourceRowIndex1
            Me.ListSourceRowIndex2 = listSourceRowIndex2
            Me.SortOrder = sortOrder
        End Sub

        Public ReadOnly Property Column As GridColumn
        Public ReadOnly Property Value1 As Object
        Public ReadOnly Property Value2 As Object
        Public ReadOnly Property ListSourceRowIndex1 As Integer
        Public ReadOnly Property ListSourceRowIndex2 As Integer
        Public ReadOnly Property SortOrder As ColumnSortOrder
        Public Property Result As Integer
        Public Property Handled As Boolean
    End Class

    Public Delegate Sub CustomColumnSortEventHandler(ByVal sender As Object, ByVal e As CustomColumnSortEventArgs)
End Namespace
