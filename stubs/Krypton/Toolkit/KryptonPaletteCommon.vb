' Stand-in for the common values of a ComponentFactory.Krypton.Toolkit.KryptonPalette
' (KryptonPalette.Common): the states that every style inherits. Plain values: they only change looks.
Namespace ComponentFactory.Krypton.Toolkit
    Public Class KryptonPaletteCommon
        Public ReadOnly Property StateCommon As New PaletteTriple
        Public ReadOnly Property StateDisabled As New PaletteTriple
    End Class
End Namespace
