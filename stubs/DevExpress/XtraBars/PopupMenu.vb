' Stand-in for DevExpress.XtraBars.PopupMenu: a menu of links shown by ShowPopup, by a right
' click on a control (BarManager.SetPopupContextMenu) or as the drop-down of a button. It is
' shown as a ContextMenuStrip; BeforePopup (which may cancel) and Popup are raised as it opens,
' CloseUp as it closes.
Namespace DevExpress.XtraBars
    Public Class PopupMenu
        Inherits Component
        Implements ISupportInitialize, ILinksHost

        Public Event BeforePopup As CancelEventHandler
        Public Event Popup As EventHandler
        Public Event CloseUp As EventHandler

        Private ReadOnly mItemLinks As BarItemLinkCollection
        Private ReadOnly mLinksInfo As LinksInfo
        Private mManager As BarManager
        Private mStrip As ContextMenuStrip
        Private mInitializing As Boolean

        Public Sub New()
            mItemLinks = New BarItemLinkCollection(Me)
            mLinksInfo = New LinksInfo(Me)
        End Sub

        Public Sub New(ByVal container As IContainer)
            Me.New()
            container.Add(Me)
        End Sub

        Public Sub New(ByVal manager As BarManager)
            Me.New()
            Me.Manager = manager
        End Sub

        Public Property Manager As BarManager
            Get
                Return mManager
            End Get
            Set(ByVal value As BarManager)
                If mManager IsNot Nothing Then mManager.UnregisterPopup(Me)
                mManager = value
                If value IsNot Nothing Then value.RegisterPopup(Me)
            End Set
        End Property

        Public ReadOnly Property ItemLinks As BarItemLinkCollection
            Get
                Return mItemLinks
            End Get
        End Property

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property LinksPersistInfo As LinksInfo
            Get
                Return mLinksInfo
            End Get
        End Property

        Public Property Name As String = ""
        Public Property MenuCaption As String = ""
        Public Property ShowCaption As Boolean
        Public Property MenuDrawMode As MenuDrawMode
        Public Property DrawMenuSideStrip As DevExpress.Utils.DefaultBoolean = DevExpress.Utils.DefaultBoolean.Default

        ' Whether the menu is open.
        Public ReadOnly Property Opened As Boolean
            Get
                Return mStrip IsNot Nothing AndAlso mStrip.Visible
            End Get
        End Property

        Public ReadOnly Property Visible As Boolean
            Get
                Return Opened
            End Get
        End Property

        ' The strip that shows the menu; made on first use.
        Friend ReadOnly Property Strip As ContextMenuStrip
            Get
                If mStrip Is Nothing Then
                    mStrip = New ContextMenuStrip()
                    AddHandler mStrip.Opening, AddressOf Strip_Opening
                    AddHandler mStrip.Opened, Sub() RaiseEvent Popup(Me, EventArgs.Empty)
                    AddHandler mStrip.Closed, Sub() RaiseEvent CloseUp(Me, EventArgs.Empty)
                    BarStripBuilder.Fill(mStrip, mItemLinks, BarViewKind.DropDown)
                End If
                Return mStrip
            End Get
        End Property

        Private Sub Strip_Opening(ByVal sender As Object, ByVal e As CancelEventArgs)
            RaiseEvent BeforePopup(Me, e)
        End Sub

        Public Function AddItem(ByVal item As BarItem) As BarItemLink
            Return mItemLinks.Add(item)
        End Function

        Public Sub AddItems(ByVal items As BarItem())
            mItemLinks.AddRange(items)
        End Sub

        Public Function InsertItem(ByVal beforeLink As BarItemLink, ByVal item As BarItem) As BarItemLink
            Return mItemLinks.Insert(beforeLink, item)
        End Function

        Public Sub ClearLinks()
            mItemLinks.Clear()
        End Sub

        ' Opens the menu at a point of the screen.
        Public Sub ShowPopup(ByVal p As Point)
            Strip.Show(p)
        End Sub

        Public Sub ShowPopup(ByVal manager As BarManager, ByVal p As Point)
            If manager IsNot Nothing Then Me.Manager = manager
            ShowPopup(p)
        End Sub

        Public Sub HidePopup()
            If mStrip IsNot Nothing Then mStrip.Close()
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            mInitializing = True
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            mInitializing = False
            ApplyLinksInfo()
        End Sub

        Private ReadOnly Property HostManager As BarManager Implements ILinksHost.HostManager
            Get
                Return mManager
            End Get
        End Property

        Private ReadOnly Property HostBar As Bar Implements ILinksHost.HostBar
            Get
                Return Nothing
            End Get
        End Property

        ' The button whose drop-down the menu is: its links belong to it as a submenu's to its item.
        Friend Property DropDownOwner As BarItem

        Private ReadOnly Property HostItem As BarItem Implements ILinksHost.HostItem
            Get
                Return DropDownOwner
            End Get
        End Property

        Private Sub LinksChanged() Implements ILinksHost.LinksChanged
            If mStrip IsNot Nothing Then BarStripBuilder.Fill(mStrip, mItemLinks, BarViewKind.DropDown)
        End Sub

        Private Sub LinksInfoChanged() Implements ILinksHost.LinksInfoChanged
            If mInitializing OrElse (mManager IsNot Nothing AndAlso mManager.IsInitializing) Then Return
            ApplyLinksInfo()
        End Sub

        Friend Sub ApplyLinksInfo() Implements ILinksHost.ApplyLinksInfo
            mLinksInfo.ApplyTo(mItemLinks)
        End Sub

        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing Then
                Manager = Nothing
                If mStrip IsNot Nothing Then mStrip.Dispose()
            End If
            MyBase.Dispose(disposing)
        End Sub
    End Class
End Namespace
