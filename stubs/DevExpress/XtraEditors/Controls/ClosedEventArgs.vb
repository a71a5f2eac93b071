' Stand-in for DevExpress.XtraEditors.Controls.ClosedEventArgs: how the drop-down of an editor
' was closed.
Namespace DevExpress.XtraEditors.Controls
    Public Class ClosedEventArgs
        Inherits EventArgs

        Public Sub New(ByVal closeMode As PopupCloseMode)
            Me.CloseMode = closeMode
        End Sub

        Public ReadOnly Property CloseMode As PopupCloseMode
    End Class

    Public Delegate Sub ClosedEventHandler(ByVal sender As Object, ByVal e As ClosedEventArgs)
End Namespace
