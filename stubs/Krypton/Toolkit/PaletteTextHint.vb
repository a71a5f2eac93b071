' Stand-in for ComponentFactory.Krypton.Toolkit.PaletteTextHint: the text rendering hint of a
' palette text. Only changes looks.
Namespace ComponentFactory.Krypton.Toolkit
    Public Enum PaletteTextHint
        Inherit
        SingleBitPerPixelGridFit
    End Enum
End Namespace
