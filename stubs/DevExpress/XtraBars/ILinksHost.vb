' Part of the XtraBars stand-in (no DevExpress counterpart): what a bar, a submenu and a popup
' menu share as holders of links. They turn the designer's LinkPersistInfo into links and show
' their links as Windows Forms tool strip items.
Namespace DevExpress.XtraBars
    Friend Interface ILinksHost
        ' The manager the holder belongs to (Nothing while it has none).
        ReadOnly Property HostManager As BarManager
        ' The bar a link of this holder is on: the bar itself, Nothing for a submenu or a popup.
        ReadOnly Property HostBar As Bar
        ' The item whose submenu or drop-down holds the links (Nothing for a bar or a context menu).
        ReadOnly Property HostItem As BarItem
        ' The links were added, removed or moved: the holder shows them again.
        Sub LinksChanged()
        ' The designer's list of links grew: the holder makes the links unless its manager is
        ' still being initialised.
        Sub LinksInfoChanged()
        ' Makes the links that the designer's list still holds.
        Sub ApplyLinksInfo()
    End Interface
End Namespace
