' Stand-in for DevExpress.XtraGrid.Views.Base.RowObjectEventArgs: a row (its handle and its item
' in the data list).
Namespace DevExpress.XtraGrid.Views.Base
    Public Class RowObjectEventArgs
        Inherits EventArgs

        Public Sub New(ByVal rowHandle As Integer, ByVal row As Object)
            Me.RowHandle = rowHandle
            Me.Row = row
        End Sub

        Public ReadOnly Property RowHandle As Integer
        Public ReadOnly Property Row As Object
    End Class

    Public Delegate Sub RowObjectEventHandler(ByVal sender As Object, ByVal e As RowObjectEventArgs)
End Namespace
