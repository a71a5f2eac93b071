' Stand-in for DevExpress.XtraEditors.LineLocation.
Namespace DevExpress.XtraEditors
    Public Enum LineLocation
        [Default]
        Left
        Right
        Top
        Bottom
        Center
    End Enum
End Namespace
