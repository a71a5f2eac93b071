' Stand-in for DevExpress.XtraEditors.Controls.ChangingEventArgs: an editor's value about to
' change; Cancel keeps the old value.
Namespace DevExpress.XtraEditors.Controls
    Public Class ChangingEventArgs
        Inherits CancelEventArgs

        Public Sub New(ByVal oldValue As Object, ByVal newValue As Object)
            Me.OldValue = oldValue
            Me.NewValue = newValue
        End Sub

        Public ReadOnly Property OldValue As Object
        Public Property NewValue As Object
    End Class

    Public Delegate Sub ChangingEventHandler(ByVal sender As Object, ByVal e As ChangingEventArgs)
End Namespace
