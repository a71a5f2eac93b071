' Stand-in for DevExpress.XtraBars.BarStaticItemSize: how a static item takes its width.
Namespace DevExpress.XtraBars
    Public Enum BarStaticItemSize
        None
        Content
        Spring
    End Enum
End Namespace
