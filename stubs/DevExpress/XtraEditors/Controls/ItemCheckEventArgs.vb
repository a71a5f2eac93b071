' Stand-in for DevExpress.XtraEditors.Controls.ItemCheckEventArgs: an item of a checked list that
' changed its check state.
Namespace DevExpress.XtraEditors.Controls
    Public Class ItemCheckEventArgs
        Inherits EventArgs

        Public Sub New(ByVal index As Integer, ByVal state As CheckState)
            Me.Index = index
            Me.State = state
        End Sub

        Public ReadOnly Property Index As Integer
        Public ReadOnly Property State As CheckState
    End Class

    Public Delegate Sub ItemCheckEventHandler(ByVal sender As Object, ByVal e As ItemCheckEventArgs)
End Namespace
