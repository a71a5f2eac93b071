' Stand-in for DevExpress.XtraBars.BarDockStyle: the side of the form a bar is docked to.
Namespace DevExpress.XtraBars
    Public Enum BarDockStyle
        None
        Left
        Top
        Right
        Bottom
        Standalone
    End Enum
End Namespace
