' Stand-in for DevExpress.XtraBars.ItemCancelEventArgs: an item event that a handler may cancel.
Namespace DevExpress.XtraBars
    Public Class ItemCancelEventArgs
        Inherits CancelEventArgs

        Public Sub New(ByVal item As BarItem, ByVal link As BarItemLink)
            Me.Item = item
            Me.Link = link
        End Sub

        Public ReadOnly Property Item As BarItem
        Public ReadOnly Property Link As BarItemLink
    End Class

    Public Delegate Sub ItemCancelEventHandler(ByVal sender As Object, ByVal e As ItemCancelEventArgs)
End Namespace
