' Stand-in for ComponentFactory.Krypton.Toolkit.PaletteRibbonDouble: the background colours and
' text colour of a ribbon-style tab. Plain values: they only change looks.
Namespace ComponentFactory.Krypton.Toolkit
    Public Class PaletteRibbonDouble
        Public Property BackColor1 As Color = Color.Empty
        Public Property BackColor2 As Color = Color.Empty
        Public Property BackColor3 As Color = Color.Empty
        Public Property BackColor4 As Color = Color.Empty
        Public Property BackColor5 As Color = Color.Empty
        Public Property TextColor As Color = Color.Empty
    End Class
End Namespace
