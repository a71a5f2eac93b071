' Stand-in for ComponentFactory.Krypton.Navigator.PaletteNavigatorRedirect: the values of one state
' of a KryptonNavigator or KryptonPage (StateCommon, StateNormal, OverrideFocus...): its header
' group and its ribbon-style tabs. Plain values: they only change looks.
Imports ComponentFactory.Krypton.Toolkit

Namespace ComponentFactory.Krypton.Navigator
    Public Class PaletteNavigatorRedirect
        Public ReadOnly Property HeaderGroup As New PaletteDouble
        Public ReadOnly Property RibbonTab As New PaletteRibbonTab
    End Class
End Namespace
