' Stand-in for ComponentFactory.Krypton.Navigator.NavigatorMode: how a KryptonNavigator shows its
' pages. BarTabGroup: a bar of page buttons above the page. HeaderGroup: a header with the page
' title and a button listing the pages. HeaderBarCheckButtonGroup: a header bar of check buttons,
' one a page.
Namespace ComponentFactory.Krypton.Navigator
    Public Enum NavigatorMode
        BarTabGroup
        HeaderGroup
        HeaderBarCheckButtonGroup
    End Enum
End Namespace
