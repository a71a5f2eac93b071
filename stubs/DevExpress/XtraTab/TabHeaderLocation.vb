' Stand-in for DevExpress.XtraTab.TabHeaderLocation: the side of a tab control that shows the
' page headers.
Namespace DevExpress.XtraTab
    Public Enum TabHeaderLocation
        Top
        Bottom
        Left
        Right
    End Enum
End Namespace
