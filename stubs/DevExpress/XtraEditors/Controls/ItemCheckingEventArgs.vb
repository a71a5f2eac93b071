' Stand-in for DevExpress.XtraEditors.Controls.ItemCheckingEventArgs: an item of a checked list
' about to change its check state; Cancel keeps the old state.
Namespace DevExpress.XtraEditors.Controls
    Public Class ItemCheckingEventArgs
        Inherits CancelEventArgs

        Public Sub New(ByVal index As Integer, ByVal newValue As CheckState, ByVal oldValue As CheckState)
            Me.Index = index
            Me.NewValue = newValue
            Me.OldValue = oldValue
        End Sub

        Public ReadOnly Property Index As Integer
        Public Property NewValue As CheckState
        Public ReadOnly Property OldValue As CheckState
    End Class

    Public Delegate Sub ItemCheckingEventHandler(ByVal sender As Object, ByVal e As ItemCheckingEventArgs)
End Namespace
