' Stand-in for DevExpress.XtraNavBar.NavBarGroupControlContainer: the panel of controls shown as
' the content of a group of a navigation bar.
Namespace DevExpress.XtraNavBar
    <ToolboxItem(False)>
    Public Class NavBarGroupControlContainer
        Inherits Panel

        Friend OwnerGroup As NavBarGroup

        Public ReadOnly Property OwnerBar As NavBarControl
            Get
                Return TryCast(Parent, NavBarControl)
            End Get
        End Property

        Public ReadOnly Property Group As NavBarGroup
            Get
                Return OwnerGroup
            End Get
        End Property

        Public Property Appearance As New DevExpress.Utils.AppearanceObject
    End Class
End Namespace
