' Stand-in for DevExpress.XtraNavBar.SkinExplorerBarViewScrollStyle: how an explorer bar view scrolls.
Namespace DevExpress.XtraNavBar
    Public Enum SkinExplorerBarViewScrollStyle
        [Default]
        Buttons
        ScrollBar
    End Enum
End Namespace
