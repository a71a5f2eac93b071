' Stand-in for DevExpress.XtraEditors.ImageAlignToText: where a label's image stands against its
' text.
Namespace DevExpress.XtraEditors
    Public Enum ImageAlignToText
        None
        LeftTop
        LeftCenter
        LeftBottom
        RightTop
        RightCenter
        RightBottom
        TopLeft
        TopCenter
        TopRight
        BottomLeft
        BottomCenter
        BottomRight
    End Enum
End Namespace
