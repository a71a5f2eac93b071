' Stand-in for ComponentFactory.Krypton.Toolkit.PaletteBack: the background values of a palette
' state (colours, image style). Plain values: they only change looks.
Namespace ComponentFactory.Krypton.Toolkit
    Public Class PaletteBack
        Public Property Color1 As Color = Color.Empty
        Public Property Color2 As Color = Color.Empty
        Public Property ImageStyle As PaletteImageStyle = PaletteImageStyle.Inherit
    End Class
End Namespace
