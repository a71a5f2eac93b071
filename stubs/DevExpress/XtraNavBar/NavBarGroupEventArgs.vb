' Stand-in for DevExpress.XtraNavBar.NavBarGroupEventArgs: the group activated, expanded or
' collapsed.
Namespace DevExpress.XtraNavBar
    Public Class NavBarGroupEventArgs
        Inherits EventArgs

        Public Sub New(ByVal group As NavBarGroup)
            Me.Group = group
        End Sub

        Public ReadOnly Property Group As NavBarGroup
    End Class

    Public Delegate Sub NavBarGroupEventHandler(ByVal sender As Object, ByVal e As NavBarGroupEventArgs)
End Namespace
