' Stand-in for DevExpress.XtraNavBar.NavBarItemLink: an item shown in a group of a navigation bar.
Namespace DevExpress.XtraNavBar
    Public Class NavBarItemLink
        Private ReadOnly mItem As NavBarItem
        Private mVisible As Boolean = True

        ' The group that shows the link (set when it is added to the group's ItemLinks).
        Friend GroupOwner As NavBarGroup

        Public Sub New(ByVal item As NavBarItem)
            mItem = item
        End Sub

        Public ReadOnly Property Item As NavBarItem
            Get
                Return mItem
            End Get
        End Property

        Public ReadOnly Property Group As NavBarGroup
            Get
                Return GroupOwner
            End Get
        End Property

        Public ReadOnly Property NavBar As NavBarControl
            Get
                Return If(GroupOwner Is Nothing, Nothing, GroupOwner.NavBar)
            End Get
        End Property

        Public ReadOnly Property ItemName As String
            Get
                Return mItem.Name
            End Get
        End Property

        Public ReadOnly Property Caption As String
            Get
                Return mItem.Caption
            End Get
        End Property

        ' Shown when the link and its item both are.
        Public Property Visible As Boolean
            Get
                Return mVisible AndAlso mItem.Visible
            End Get
            Set(ByVal value As Boolean)
                If mVisible = value Then Return
                mVisible = value
                If NavBar IsNot Nothing Then NavBar.RequestRebuild()
            End Set
        End Property

        Public ReadOnly Property Enabled As Boolean
            Get
                Return mItem.Enabled
            End Get
        End Property

        Public Function GetImage() As Image
            Return If(mItem.SmallImage, mItem.LargeImage)
        End Function

        ' Presses and clicks the link as the mouse does.
        Public Sub PerformClick()
            If NavBar IsNot Nothing Then NavBar.ClickLink(Me) Else mItem.RaiseLinkClicked(New NavBarLinkEventArgs(Me))
        End Sub

        Public Overrides Function ToString() As String
            Return Caption
        End Function
    End Class
End Namespace
