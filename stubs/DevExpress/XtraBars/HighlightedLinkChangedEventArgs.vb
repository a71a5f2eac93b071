' Stand-in for DevExpress.XtraBars.HighlightedLinkChangedEventArgs: the link under the mouse and
' the one that was before (either may be Nothing).
Namespace DevExpress.XtraBars
    Public Class HighlightedLinkChangedEventArgs
        Inherits EventArgs

        Public Sub New(ByVal link As BarItemLink, ByVal prevLink As BarItemLink)
            Me.Link = link
            Me.PrevLink = prevLink
        End Sub

        Public ReadOnly Property Link As BarItemLink
        Public ReadOnly Property PrevLink As BarItemLink
    End Class

    Public Delegate Sub HighlightedLinkChangedEventHandler(ByVal sender As Object, ByVal e As HighlightedLinkChangedEventArgs)
End Namespace
