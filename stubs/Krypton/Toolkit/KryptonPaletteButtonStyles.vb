' Stand-in for the button styles of a ComponentFactory.Krypton.Toolkit.KryptonPalette
' (KryptonPalette.ButtonStyles). Plain values: they only change looks.
Namespace ComponentFactory.Krypton.Toolkit
    Public Class KryptonPaletteButtonStyles
        Public ReadOnly Property ButtonListItem As New KryptonPaletteButtonStyle
    End Class
End Namespace
