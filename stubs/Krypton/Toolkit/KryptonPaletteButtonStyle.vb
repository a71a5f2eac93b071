' Stand-in for one button style of a ComponentFactory.Krypton.Toolkit.KryptonPalette
' (KryptonPalette.ButtonStyles.ButtonListItem...): its states. Plain values: they only change looks.
Namespace ComponentFactory.Krypton.Toolkit
    Public Class KryptonPaletteButtonStyle
        Public ReadOnly Property StateCommon As New PaletteTriple
        Public ReadOnly Property StateNormal As New PaletteTriple
    End Class
End Namespace
