' Stand-in for DevExpress.Utils.Menu.IDXDropDownControl: a menu that a drop-down button shows
' under itself.
Namespace DevExpress.Utils.Menu
    Public Interface IDXDropDownControl
        Sub Show(ByVal manager As IDXMenuManager, ByVal control As Control, ByVal pos As Point)
        Sub Hide()
        ReadOnly Property Visible As Boolean
    End Interface
End Namespace
