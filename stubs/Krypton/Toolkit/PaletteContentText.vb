' Stand-in for ComponentFactory.Krypton.Toolkit.PaletteContentText: the values of one text of a
' palette content (font, colour, hint, trimming). Plain values: they only change looks.
Namespace ComponentFactory.Krypton.Toolkit
    Public Class PaletteContentText
        Public Property Font As Font
        Public Property Color1 As Color = Color.Empty
        Public Property Color2 As Color = Color.Empty
        Public Property Hint As PaletteTextHint = PaletteTextHint.Inherit
        Public Property Trim As PaletteTextTrim = PaletteTextTrim.Inherit
        Public Property ImageStyle As PaletteImageStyle = PaletteImageStyle.Inherit
    End Class
End Namespace
