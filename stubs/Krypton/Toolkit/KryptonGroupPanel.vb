' Stand-in for ComponentFactory.Krypton.Toolkit.KryptonGroupPanel: the panel inside a KryptonGroup
' that holds the group's controls.
Namespace ComponentFactory.Krypton.Toolkit
    Public Class KryptonGroupPanel
        Inherits Panel
        Implements ISupportInitialize

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace
