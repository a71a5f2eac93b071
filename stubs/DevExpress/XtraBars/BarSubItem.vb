' Stand-in for DevExpress.XtraBars.BarSubItem: a submenu (a menu of the main menu, or a button
' that opens a menu on a toolbar). Popup is raised when it opens, CloseUp when it closes.
Namespace DevExpress.XtraBars
    Public Class BarSubItem
        Inherits BarLinkContainerItem

        Public Event Popup As EventHandler
        Public Event CloseUp As EventHandler
        Public Event GetItemData As EventHandler

        Public Sub New()
        End Sub

        Public Sub New(ByVal manager As BarManager, ByVal caption As String)
            Me.Caption = caption
            Me.Manager = manager
        End Sub

        Public Property MenuDrawMode As MenuDrawMode
        Public Property MenuCaption As String = ""
        Public Property ShowMenuCaption As Boolean

        Protected Overrides Sub OnPopup()
            RaiseEvent GetItemData(Me, EventArgs.Empty)
            RaiseEvent Popup(Me, EventArgs.Empty)
        End Sub

        Protected Overrides Sub OnCloseUp()
            RaiseEvent CloseUp(Me, EventArgs.Empty)
        End Sub

        Friend Overrides Function CreateLink() As BarItemLink
            Return New BarSubItemLink(Me)
        End Function
    End Class
End Namespace
