' Stand-in for DevExpress.Utils.EditorShowMode: when a grid cell's editor opens.
Namespace DevExpress.Utils
    Public Enum EditorShowMode
        [Default]
        MouseDown
        MouseUp
        Click
        MouseDownFocused
        DoubleClick
    End Enum
End Namespace
