' Stand-in for DevExpress.XtraEditors.Repository.RepositoryItemPopupBase: the settings of an
' editor with a drop-down (opened by its Combo button).
Imports DevExpress.XtraEditors.Controls

Namespace DevExpress.XtraEditors.Repository
    Public Class RepositoryItemPopupBase
        Inherits RepositoryItemButtonEdit

        ' The editor that these settings make (a grid cell's editor).
        Public Overrides Function CreateEditor() As BaseEdit
            Return New PopupBaseEdit
        End Function

        Public Event QueryPopUp As CancelEventHandler
        Public Event Popup As EventHandler
        Public Event Closed As ClosedEventHandler
        Public Event QueryCloseUp As CancelEventHandler

        Public Property ShowPopupShadow As Boolean = True
        Public Property CloseOnOuterMouseClick As Boolean = True
        Public Property PopupSizeable As Boolean = True
        Public Property ShowDropDown As ShowDropDown = ShowDropDown.SingleClick

        Protected Overrides Function CreateDefaultButton() As EditorButton
            Return New EditorButton(ButtonPredefines.Combo)
        End Function

        Friend Sub RaiseQueryPopUp(ByVal sender As Object, ByVal e As CancelEventArgs)
            RaiseEvent QueryPopUp(sender, e)
        End Sub

        Friend Sub RaisePopup(ByVal sender As Object, ByVal e As EventArgs)
            RaiseEvent Popup(sender, e)
        End Sub

        Friend Sub RaiseQueryCloseUp(ByVal sender As Object, ByVal e As CancelEventArgs)
            RaiseEvent QueryCloseUp(sender, e)
        End Sub

        Friend Sub RaiseClosed(ByVal sender As Object, ByVal e As ClosedEventArgs)
            RaiseEvent Closed(sender, e)
        End Sub
    End Class
End Namespace
