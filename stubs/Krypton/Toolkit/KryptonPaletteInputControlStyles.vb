' Stand-in for the input control styles of a ComponentFactory.Krypton.Toolkit.KryptonPalette
' (KryptonPalette.InputControlStyles). Plain values: they only change looks.
Namespace ComponentFactory.Krypton.Toolkit
    Public Class KryptonPaletteInputControlStyles
        Public ReadOnly Property InputControlStandalone As New KryptonPaletteInputControlStyle
    End Class
End Namespace
