' Stand-in for DevExpress.XtraPrinting.TextAlignment: where the text of a report control sits in
' its box. The plain renderer uses the horizontal part (left, centre, right).
Namespace DevExpress.XtraPrinting
    Public Enum TextAlignment
        TopLeft = 1
        TopCenter = 2
        TopRight = 4
        TopJustify = 8
        MiddleLeft = 16
        MiddleCenter = 32
        MiddleRight = 64
        MiddleJustify = 128
        BottomLeft = 256
        BottomCenter = 512
        BottomRight = 1024
        BottomJustify = 2048
    End Enum
End Namespace
