' Stand-in for DevExpress.Utils.Menu.IDXMenuManager: what shows the menus of a form (a bar
' manager). Menus show themselves when none is given.
Namespace DevExpress.Utils.Menu
    Public Interface IDXMenuManager
        Sub ShowPopupMenu(ByVal menu As DXPopupMenu, ByVal control As Control, ByVal pos As Point)
    End Interface
End Namespace
