' Stand-in for DevExpress.XtraTab.TabOrientation.
Namespace DevExpress.XtraTab
    Public Enum TabOrientation
        [Default]
        Horizontal
        Vertical
    End Enum
End Namespace
