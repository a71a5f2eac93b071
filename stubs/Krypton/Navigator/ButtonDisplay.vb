' Stand-in for ComponentFactory.Krypton.Navigator.ButtonDisplay: whether a navigator button is shown.
Namespace ComponentFactory.Krypton.Navigator
    Public Enum ButtonDisplay
        Hide
        ShowDisabled
        ShowEnabled
        Logic
    End Enum
End Namespace
