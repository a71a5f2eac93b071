' Stand-in for ComponentFactory.Krypton.Toolkit.PaletteBorder: the border values of a palette state
' (sides drawn, colours, width). Plain values: they only change looks.
Namespace ComponentFactory.Krypton.Toolkit
    Public Class PaletteBorder
        Public Property DrawBorders As PaletteDrawBorders = PaletteDrawBorders.Inherit
        Public Property Color1 As Color = Color.Empty
        Public Property Color2 As Color = Color.Empty
        Public Property Width As Integer = -1
        Public Property ImageStyle As PaletteImageStyle = PaletteImageStyle.Inherit
    End Class
End Namespace
