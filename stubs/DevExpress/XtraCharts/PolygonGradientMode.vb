' Stand-in for DevExpress.XtraCharts.PolygonGradientMode: the direction of a polygon gradient.
Namespace DevExpress.XtraCharts
    Public Enum PolygonGradientMode
        TopToBottom
        BottomToTop
        LeftToRight
        RightToLeft
        TopLeftToBottomRight
        BottomRightToTopLeft
        TopRightToBottomLeft
        BottomLeftToTopRight
        FromCenter
        ToCenter
    End Enum
End Namespace
