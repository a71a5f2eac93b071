' Stand-in for DevExpress.XtraPrinting.ImageSizeMode: how a picture fits its box in a report.
Namespace DevExpress.XtraPrinting
    Public Enum ImageSizeMode
        Normal
        StretchImage
        AutoSize
        CenterImage
        ZoomImage
        Squeeze
        Tile
    End Enum
End Namespace
