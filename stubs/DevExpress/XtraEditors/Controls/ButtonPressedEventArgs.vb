' Stand-in for DevExpress.XtraEditors.Controls.ButtonPressedEventArgs: the side button that was
' pressed in a button editor.
Namespace DevExpress.XtraEditors.Controls
    Public Class ButtonPressedEventArgs
        Inherits EventArgs

        Public Sub New(ByVal button As EditorButton)
            Me.Button = button
        End Sub

        Public ReadOnly Property Button As EditorButton
    End Class

    Public Delegate Sub ButtonPressedEventHandler(ByVal sender As Object, ByVal e As ButtonPressedEventArgs)
End Namespace
