' Stand-in for DevExpress.XtraGrid.Views.Base.RowAllowEventArgs: a row about to be left or
' collapsed; the handler sets Allow to False to keep it.
Namespace DevExpress.XtraGrid.Views.Base
    Public Class RowAllowEventArgs
        Inherits EventArgs

        Public Sub New(ByVal rowHandle As Integer, ByVal allow As Boolean)
            Me.RowHandle = rowHandle
            Me.Allow = allow
        End Sub

        Public ReadOnly Property RowHandle As Integer
        Public Property Allow As Boolean
    End Class

    Public Delegate Sub RowAllowEventHandler(ByVal sender As Object, ByVal e As RowAllowEventArgs)
End Namespace
