' Stand-in for DevExpress.XtraBars.BarLinkContainerItem: an item that holds links of other items
' (a submenu). Its links are shown in a drop-down menu opened from every link of the item.
Namespace DevExpress.XtraBars
    Public Class BarLinkContainerItem
        Inherits BarItem
        Implements ILinksHost

        Private ReadOnly mItemLinks As BarItemLinkCollection
        Private ReadOnly mLinksInfo As LinksInfo
        Private mDropDown As ToolStripDropDownMenu

        Public Sub New()
            mItemLinks = New BarItemLinkCollection(Me)
            mLinksInfo = New LinksInfo(Me)
        End Sub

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

        ' The drop-down menu that shows the links; made on first use.
        Friend ReadOnly Property DropDown As ToolStripDropDownMenu
            Get
                If mDropDown Is Nothing Then
                    mDropDown = New ToolStripDropDownMenu()
                    AddHandler mDropDown.Opening, AddressOf DropDown_Opening
                    AddHandler mDropDown.Closed, Sub() OnCloseUp()
                    BarStripBuilder.Fill(mDropDown, mItemLinks, BarViewKind.DropDown)
                End If
                Return mDropDown
            End Get
        End Property

        Private Sub DropDown_Opening(ByVal sender As Object, ByVal e As CancelEventArgs)
            OnPopup()
        End Sub

        Protected Overridable Sub OnPopup()
        End Sub

        Protected Overridable Sub OnCloseUp()
        End Sub

        ''' <summary>
        ''' This stub shows the container's links in a drop-down opened from each of its views. In
        ''' DevExpress, a BarLinkContainerItem's links appear in place, inside the bar or menu that
        ''' holds the container's link.
        ''' </summary>
        Friend Overrides Function CreateView(ByVal link As BarItemLink, ByVal kind As BarViewKind) As ToolStripItem
            Dim view As ToolStripDropDownItem
            If kind = BarViewKind.Toolbar OrElse kind = BarViewKind.StatusBar Then
                view = New ToolStripDropDownButton()
            Else
                view = New ToolStripMenuItem()
            End If
            view.DropDown = DropDown
            AddHandler view.Click, Sub() OnClick(link)
            Return view
        End Function

        Private ReadOnly Property HostManager As BarManager Implements ILinksHost.HostManager
            Get
                Return Manager
            End Get
        End Property

        Private ReadOnly Property HostBar As Bar Implements ILinksHost.HostBar
            Get
                Return Nothing
            End Get
        End Property

        Private ReadOnly Property HostItem As BarItem Implements ILinksHost.HostItem
            Get
                Return Me
            End Get
        End Property

        Private Sub LinksChanged() Implements ILinksHost.LinksChanged
            If mDropDown IsNot Nothing Then BarStripBuilder.Fill(mDropDown, mItemLinks, BarViewKind.DropDown)
        End Sub

        Private Sub LinksInfoChanged() Implements ILinksHost.LinksInfoChanged
            If Manager Is Nothing OrElse Not Manager.IsInitializing Then ApplyLinksInfo()
        End Sub

        Friend Sub ApplyLinksInfo() Implements ILinksHost.ApplyLinksInfo
            mLinksInfo.ApplyTo(mItemLinks)
        End Sub
    End Class
End Namespace
