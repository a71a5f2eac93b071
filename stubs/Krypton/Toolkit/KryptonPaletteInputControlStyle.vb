' Stand-in for one input control style of a ComponentFactory.Krypton.Toolkit.KryptonPalette
' (KryptonPalette.InputControlStyles.InputControlStandalone...): its states. Plain values: they
' only change looks.
Namespace ComponentFactory.Krypton.Toolkit
    Public Class KryptonPaletteInputControlStyle
        Public ReadOnly Property StateCommon As New PaletteTriple
        Public ReadOnly Property StateActive As New PaletteTriple
        Public ReadOnly Property StateDisabled As New PaletteTriple
        Public ReadOnly Property StateNormal As New PaletteTriple
    End Class
End Namespace
