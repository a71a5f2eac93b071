' Stand-in for ComponentFactory.Krypton.Toolkit.PaletteModeManager: the global palette that the
' KryptonManager gives every Krypton control. Only changes looks.
Namespace ComponentFactory.Krypton.Toolkit
    Public Enum PaletteModeManager
        ProfessionalSystem
        ProfessionalOffice2003
        Office2007Blue
        Office2010Blue
        Custom
    End Enum
End Namespace
