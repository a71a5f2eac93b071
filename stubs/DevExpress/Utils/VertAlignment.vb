' Stand-in for DevExpress.Utils.VertAlignment.
Namespace DevExpress.Utils
    Public Enum VertAlignment
        [Default]
        Top
        Center
        Bottom
    End Enum
End Namespace
