' Stand-in for DevExpress.Utils.ToolTipLocation: where a hint shows against its point.
Namespace DevExpress.Utils
    Public Enum ToolTipLocation
        [Default]
        BottomLeft
        BottomRight
        BottomCenter
        TopLeft
        TopRight
        TopCenter
        LeftTop
        LeftBottom
        LeftCenter
        RightTop
        RightBottom
        RightCenter
        Fixed
    End Enum
End Namespace
