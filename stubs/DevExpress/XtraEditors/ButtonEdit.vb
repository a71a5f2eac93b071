' Stand-in for DevExpress.XtraEditors.ButtonEdit: a text editor with side buttons.
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository

Namespace DevExpress.XtraEditors
    Public Class ButtonEdit
        Inherits TextEdit

        Public Event ButtonClick As ButtonPressedEventHandler

        Protected Overrides Function CreateRepositoryItem() As RepositoryItem
            Return New RepositoryItemButtonEdit
        End Function

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public Shadows ReadOnly Property Properties As RepositoryItemButtonEdit
            Get
                Return CType(MyBase.Properties, RepositoryItemButtonEdit)
            End Get
        End Property

        ' Presses a side button, as a click on it does.
        Public Sub PerformClick(ByVal button As EditorButton)
            Dim e As New ButtonPressedEventArgs(button)
            Properties.RaiseButtonClick(Me, e)
            RaiseEvent ButtonClick(Me, e)
        End Sub
    End Class
End Namespace
