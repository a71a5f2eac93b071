' Stand-in for DevExpress.XtraNavBar.ViewInfo.NavBarSelectedLinkChangedEventArgs: the group whose
' selected link changed, and that link (Nothing when the selection was cleared).
Namespace DevExpress.XtraNavBar.ViewInfo
    Public Class NavBarSelectedLinkChangedEventArgs
        Inherits EventArgs

        Public Sub New(ByVal group As NavBarGroup, ByVal link As NavBarItemLink)
            Me.Group = group
            Me.Link = link
        End Sub

        Public ReadOnly Property Group As NavBarGroup
        Public ReadOnly Property Link As NavBarItemLink
    End Class

    Public Delegate Sub NavBarSelectedLinkChangedEventHandler(ByVal sender As Object, ByVal e As NavBarSelectedLinkChangedEventArgs)
End Namespace
