' Stand-in for ComponentFactory.Krypton.Navigator.CloseButtonAction: what the close button of a
' navigator does to the selected page.
Namespace ComponentFactory.Krypton.Navigator
    Public Enum CloseButtonAction
        None
        RemovePage
        RemovePageAndDispose
        HidePage
    End Enum
End Namespace
