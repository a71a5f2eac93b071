' Stand-in for DevExpress.XtraEditors.PopupBaseEdit: a button editor with a drop-down.
Imports DevExpress.XtraEditors.Repository

Namespace DevExpress.XtraEditors
    Public Class PopupBaseEdit
        Inherits ButtonEdit

        Public Event QueryPopUp As CancelEventHandler
        Public Event Popup As EventHandler
        Public Event Closed As EventHandler

        Protected Overrides Function CreateRepositoryItem() As RepositoryItem
            Return New RepositoryItemPopupBase
        End Function

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public Shadows ReadOnly Property Properties As RepositoryItemPopupBase
            Get
                Return CType(MyBase.Properties, RepositoryItemPopupBase)
            End Get
        End Property

        Public Property IsPopupOpen As Boolean

        Public Overridable Sub ShowPopup()
            Dim e As New CancelEventArgs()
            RaiseEvent QueryPopUp(Me, e)
            If e.Cancel Then Return
            IsPopupOpen = True
            RaiseEvent Popup(Me, EventArgs.Empty)
        End Sub

        Public Overridable Sub ClosePopup()
            If Not IsPopupOpen Then Return
            IsPopupOpen = False
            RaiseEvent Closed(Me, EventArgs.Empty)
        End Sub
    End Class
End Namespace
