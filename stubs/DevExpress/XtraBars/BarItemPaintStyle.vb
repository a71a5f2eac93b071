' Stand-in for DevExpress.XtraBars.BarItemPaintStyle: caption, image or both on a link.
Namespace DevExpress.XtraBars
    Public Enum BarItemPaintStyle
        Standard
        Caption
        CaptionInMenu
        CaptionGlyph
    End Enum
End Namespace
