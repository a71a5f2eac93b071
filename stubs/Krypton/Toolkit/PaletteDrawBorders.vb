' Stand-in for ComponentFactory.Krypton.Toolkit.PaletteDrawBorders: the sides of a border that are
' drawn, combined as flags.
Namespace ComponentFactory.Krypton.Toolkit
    <Flags>
    Public Enum PaletteDrawBorders
        None = 0
        Top = 1
        Bottom = 2
        Left = 4
        Right = 8
        All = 15
        Inherit = 16
    End Enum
End Namespace
