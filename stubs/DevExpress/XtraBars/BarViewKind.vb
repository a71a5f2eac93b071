' Part of the XtraBars stand-in (no DevExpress counterpart): the kind of Windows Forms strip
' that shows a holder's links.
Namespace DevExpress.XtraBars
    Friend Enum BarViewKind
        ' The main menu of a form (MenuStrip).
        MainMenu
        ' A toolbar (ToolStrip).
        Toolbar
        ' A status bar (StatusStrip).
        StatusBar
        ' A submenu or a popup menu (ToolStripDropDownMenu).
        DropDown
    End Enum
End Namespace
