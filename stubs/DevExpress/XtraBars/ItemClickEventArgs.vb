' Stand-in for DevExpress.XtraBars.ItemClickEventArgs: the item that was clicked and the link
' the click came through (Nothing for PerformClick without a link).
Namespace DevExpress.XtraBars
    Public Class ItemClickEventArgs
        Inherits EventArgs

        Public Sub New(ByVal item As BarItem, ByVal link As BarItemLink)
            Me.Item = item
            Me.Link = link
        End Sub

        Public ReadOnly Property Item As BarItem
        Public ReadOnly Property Link As BarItemLink
    End Class

    Public Delegate Sub ItemClickEventHandler(ByVal sender As Object, ByVal e As ItemClickEventArgs)
End Namespace
