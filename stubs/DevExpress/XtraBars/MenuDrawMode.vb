' Stand-in for DevExpress.XtraBars.MenuDrawMode: how a submenu draws its entries.
Namespace DevExpress.XtraBars
    Public Enum MenuDrawMode
        [Default]
        LargeImagesText
        SmallImagesText
    End Enum
End Namespace
