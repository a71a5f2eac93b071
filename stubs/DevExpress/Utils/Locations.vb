' Stand-in for DevExpress.Utils.Locations.
Namespace DevExpress.Utils
    Public Enum Locations
        [Default]
        Top
        Bottom
        Left
        Right
    End Enum
End Namespace
