' Stand-in for DevExpress.XtraNavBar.NavBarLinkEventArgs: the link pressed or clicked.
Namespace DevExpress.XtraNavBar
    Public Class NavBarLinkEventArgs
        Inherits EventArgs

        Public Sub New(ByVal link As NavBarItemLink)
            Me.Link = link
        End Sub

        Public ReadOnly Property Link As NavBarItemLink
    End Class

    Public Delegate Sub NavBarLinkEventHandler(ByVal sender As Object, ByVal e As NavBarLinkEventArgs)
End Namespace
