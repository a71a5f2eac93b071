' Stand-in for ComponentFactory.Krypton.Toolkit.PaletteMode: the built-in palette a Krypton control
' draws with. Only changes looks.
Namespace ComponentFactory.Krypton.Toolkit
    Public Enum PaletteMode
        [Global]
        ProfessionalSystem
        ProfessionalOffice2003
        Office2007Blue
        Office2010Blue
        Custom
    End Enum
End Namespace
