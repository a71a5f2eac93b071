' Stand-in for ComponentFactory.Krypton.Toolkit.PaletteDouble: the background and border of a
' palette state. Plain values: they only change looks.
Namespace ComponentFactory.Krypton.Toolkit
    Public Class PaletteDouble
        Public ReadOnly Property Back As New PaletteBack
        Public ReadOnly Property Border As New PaletteBorder
    End Class
End Namespace
