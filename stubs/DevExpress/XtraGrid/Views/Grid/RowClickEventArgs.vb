' Stand-in for DevExpress.XtraGrid.Views.Grid.RowClickEventArgs: a click on a row: the mouse data
' and the row handle.
Imports DevExpress.Utils

Namespace DevExpress.XtraGrid.Views.Grid
    Public Class RowClickEventArgs
        Inherits DXMouseEventArgs

        Public Sub New(ByVal e As MouseEventArgs, ByVal rowHandle As Integer)
            MyBase.New(e.Button, e.Clicks, e.X, e.Y, e.Delta)
            Me.RowHandle = rowHandle
        End Sub

        Public ReadOnly Property RowHandle As Integer
    End Class

    Public Delegate Sub RowClickEventHandler(ByVal sender As Object, ByVal e As RowClickEventArgs)
End Namespace
