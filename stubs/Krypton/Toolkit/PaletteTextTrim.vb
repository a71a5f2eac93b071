' Stand-in for ComponentFactory.Krypton.Toolkit.PaletteTextTrim: how a palette text too long for
' its room is cut. Only changes looks.
Namespace ComponentFactory.Krypton.Toolkit
    Public Enum PaletteTextTrim
        Inherit
        Character
        EllipsisCharacter
    End Enum
End Namespace
