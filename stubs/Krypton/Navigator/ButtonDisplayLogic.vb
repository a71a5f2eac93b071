' Stand-in for ComponentFactory.Krypton.Navigator.ButtonDisplayLogic: which buttons a navigator
' shows to move between pages. Context: one button that lists the pages.
Namespace ComponentFactory.Krypton.Navigator
    Public Enum ButtonDisplayLogic
        None
        Context
        NextPrevious
        ContextNextPrevious
    End Enum
End Namespace
