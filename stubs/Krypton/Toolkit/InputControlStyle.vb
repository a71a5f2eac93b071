' Stand-in for ComponentFactory.Krypton.Toolkit.InputControlStyle: the palette style of an input
' control (text box, combo box). Only changes looks.
Namespace ComponentFactory.Krypton.Toolkit
    Public Enum InputControlStyle
        Standalone
        Ribbon
    End Enum
End Namespace
