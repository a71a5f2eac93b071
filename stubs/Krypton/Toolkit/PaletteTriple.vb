' Stand-in for ComponentFactory.Krypton.Toolkit.PaletteTriple: the background, border and content
' of a palette state. Plain values: they only change looks.
Namespace ComponentFactory.Krypton.Toolkit
    Public Class PaletteTriple
        Public ReadOnly Property Back As New PaletteBack
        Public ReadOnly Property Border As New PaletteBorder
        Public ReadOnly Property Content As New PaletteContent
    End Class
End Namespace
