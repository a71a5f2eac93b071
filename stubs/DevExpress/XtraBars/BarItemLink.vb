' Stand-in for DevExpress.XtraBars.BarItemLink: one place where an item is shown (on a bar, in
' a submenu, in a popup menu). It is shown as a Windows Forms tool strip item; a click on it
' raises the item's ItemClick and the manager's ItemClick with this link.
Namespace DevExpress.XtraBars
    Public Class BarItemLink
        Private ReadOnly mItem As BarItem
        Private mVisible As Boolean = True
        Private mBeginGroup As Boolean
        Private mUserCaption As String = ""
        Private mUserGlyph As Image
        Private mUserPaintStyle As BarItemPaintStyle
        Private mUserWidth As Integer
        Private mHasUserPaintStyle As Boolean

        ' The holder of the link, and what shows it there.
        Friend Host As ILinksHost
        Friend View As ToolStripItem
        Friend Separator As ToolStripSeparator

        Friend Sub New(ByVal item As BarItem)
            mItem = item
        End Sub

        Public ReadOnly Property Item As BarItem
            Get
                Return mItem
            End Get
        End Property

        ' The bar the link is on; Nothing in a submenu or a popup menu.
        Public ReadOnly Property Bar As Bar
            Get
                Return If(Host Is Nothing, Nothing, Host.HostBar)
            End Get
        End Property

        ' The item whose submenu holds the link (or whose drop-down menu does); Nothing on a bar or in
        ' another popup menu.
        Public ReadOnly Property OwnerItem As BarItem
            Get
                Return If(Host Is Nothing, Nothing, Host.HostItem)
            End Get
        End Property

        Public ReadOnly Property Manager As BarManager
            Get
                If Host IsNot Nothing AndAlso Host.HostManager IsNot Nothing Then Return Host.HostManager
                Return mItem.Manager
            End Get
        End Property

        ' The links of the holder that this link belongs to.
        Public ReadOnly Property Links As BarItemLinkCollection
            Get
                If TypeOf Host Is Bar Then Return DirectCast(Host, Bar).ItemLinks
                If TypeOf Host Is BarLinkContainerItem Then Return DirectCast(Host, BarLinkContainerItem).ItemLinks
                If TypeOf Host Is PopupMenu Then Return DirectCast(Host, PopupMenu).ItemLinks
                Return Nothing
            End Get
        End Property

        Public Property Visible As Boolean
            Get
                Return mVisible
            End Get
            Set(ByVal value As Boolean)
                If mVisible = value Then Return
                mVisible = value
                UpdateView()
            End Set
        End Property

        Public Property BeginGroup As Boolean
            Get
                Return mBeginGroup
            End Get
            Set(ByVal value As Boolean)
                If mBeginGroup = value Then Return
                mBeginGroup = value
                If Host IsNot Nothing Then Host.LinksChanged()
            End Set
        End Property

        ' The caption shown: the link's own when it has one, else the item's.
        Public Property Caption As String
            Get
                Return If(mUserCaption <> "", mUserCaption, mItem.Caption)
            End Get
            Set(ByVal value As String)
                UserCaption = value
            End Set
        End Property

        Public Property UserCaption As String
            Get
                Return mUserCaption
            End Get
            Set(ByVal value As String)
                mUserCaption = If(value, "")
                UpdateView()
            End Set
        End Property

        Public ReadOnly Property Glyph As Image
            Get
                Return If(mUserGlyph, mItem.GetGlyph())
            End Get
        End Property

        Public Property UserGlyph As Image
            Get
                Return mUserGlyph
            End Get
            Set(ByVal value As Image)
                mUserGlyph = value
                UpdateView()
            End Set
        End Property

        Public ReadOnly Property PaintStyle As BarItemPaintStyle
            Get
                Return If(mHasUserPaintStyle, mUserPaintStyle, mItem.PaintStyle)
            End Get
        End Property

        Public Property UserPaintStyle As BarItemPaintStyle
            Get
                Return mUserPaintStyle
            End Get
            Set(ByVal value As BarItemPaintStyle)
                mUserPaintStyle = value
                mHasUserPaintStyle = True
                UpdateView()
            End Set
        End Property

        Public Property UserWidth As Integer
            Get
                Return mUserWidth
            End Get
            Set(ByVal value As Integer)
                mUserWidth = value
                UpdateView()
            End Set
        End Property

        Public ReadOnly Property Width As Integer
            Get
                If mUserWidth > 0 Then Return mUserWidth
                If View IsNot Nothing Then Return View.Width
                Return mItem.Width
            End Get
        End Property

        Public ReadOnly Property Enabled As Boolean
            Get
                Return mItem.Enabled
            End Get
        End Property

        ' Whether the link is shown: its own flag and its item's visibility.
        Friend ReadOnly Property IsShown As Boolean
            Get
                Return mVisible AndAlso (mItem.Visibility = BarItemVisibility.Always OrElse mItem.Visibility = BarItemVisibility.OnlyInRuntime)
            End Get
        End Property

        ' The place of the link on the screen.
        Public ReadOnly Property ScreenBounds As Rectangle
            Get
                If View Is Nothing OrElse View.Owner Is Nothing Then Return Rectangle.Empty
                Return View.Owner.RectangleToScreen(View.Bounds)
            End Get
        End Property

        ' Runs the item as a click on this link does.
        Public Sub PerformClick()
            mItem.PerformClick(Me)
        End Sub

        Public Sub Focus()
            If View IsNot Nothing Then View.Select()
        End Sub

        ' Shows the state of the link and of its item on the strip item.
        Friend Sub UpdateView()
            If View Is Nothing Then Return
            mItem.UpdateView(Me, View)
            If Separator IsNot Nothing Then Separator.Available = IsShown
        End Sub
    End Class
End Namespace
