' Stand-in for DevExpress.XtraGrid.Views.Grid.RowCellClickEventArgs: a click on a cell: the mouse
' data, the row handle and the column.
Imports DevExpress.XtraGrid.Columns

Namespace DevExpress.XtraGrid.Views.Grid
    Public Class RowCellClickEventArgs
        Inherits MouseEventArgs

        Public Sub New(ByVal e As MouseEventArgs, ByVal rowHandle As Integer, ByVal column As GridColumn)
            MyBase.New(e.Button, e.Clicks, e.X, e.Y, e.Delta)
            Me.RowHandle = rowHandle
            Me.Column = column
        End Sub

        Public ReadOnly Property RowHandle As Integer
        Public ReadOnly Property Column As GridColumn
        Public Property Handled As Boolean
        Public ReadOnly Property CellValue As Object
            Get
                If Column Is Nothing OrElse Column.View Is Nothing Then Return Nothing
                Return Column.View.GetRowCellValue(RowHandle, Column)
            End Get
        End Property
    End Class

    Public Delegate Sub RowCellClickEventHandler(ByVal sender As Object, ByVal e As RowCellClickEventArgs)
End Namespace
