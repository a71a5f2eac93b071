' Stand-in for DevExpress.XtraNavBar.NavBarImage: the image a group caption shows.
Namespace DevExpress.XtraNavBar
    Public Enum NavBarImage
        [Default]
        Small
        Large
    End Enum
End Namespace
