' Stand-in for ComponentFactory.Krypton.Toolkit.PaletteImageStyle: how a background or border
' image is laid out. Only changes looks.
Namespace ComponentFactory.Krypton.Toolkit
    Public Enum PaletteImageStyle
        Inherit
        Stretch
        Tile
    End Enum
End Namespace
