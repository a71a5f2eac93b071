' Stand-in for ComponentFactory.Krypton.Toolkit.PaletteBackStyle: which palette entry paints a
' background. Only changes looks.
Namespace ComponentFactory.Krypton.Toolkit
    Public Enum PaletteBackStyle
        PanelClient
        HeaderForm
    End Enum
End Namespace
