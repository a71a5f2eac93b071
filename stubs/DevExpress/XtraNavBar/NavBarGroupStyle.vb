' Stand-in for DevExpress.XtraNavBar.NavBarGroupStyle: how a group shows its content.
Namespace DevExpress.XtraNavBar
    Public Enum NavBarGroupStyle
        [Default]
        LargeIconsText
        SmallIconsText
        LargeIconsList
        SmallIconsList
        ControlContainer
    End Enum
End Namespace
