' Stand-in for DevExpress.XtraNavBar.NavBarViewKind: the kind of view of a navigation bar.
Namespace DevExpress.XtraNavBar
    Public Enum NavBarViewKind
        [Default]
        ExplorerBar
        SideBar
        NavigationPane
    End Enum
End Namespace
