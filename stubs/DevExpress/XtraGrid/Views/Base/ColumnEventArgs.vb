' Stand-in for DevExpress.XtraGrid.Views.Base.ColumnEventArgs: a column whose place or width the
' user changed.
Imports DevExpress.XtraGrid.Columns

Namespace DevExpress.XtraGrid.Views.Base
    Public Class ColumnEventArgs
        Inherits EventArgs

        Public Sub New(ByVal column As GridColumn)
            Me.Column = column
        End Sub

        Public ReadOnly Property Column As GridColumn
    End Class

    Public Delegate Sub ColumnEventHandler(ByVal sender As Object, ByVal e As ColumnEventArgs)
End Namespace
