' Stand-in for DevExpress.XtraBars.BarItemLinkAlignment: a link at the left or the right end of its bar.
Namespace DevExpress.XtraBars
    Public Enum BarItemLinkAlignment
        [Default]
        Left
        Right
    End Enum
End Namespace
