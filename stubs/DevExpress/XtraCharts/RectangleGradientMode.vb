' Stand-in for DevExpress.XtraCharts.RectangleGradientMode: the direction of a rectangle gradient.
Namespace DevExpress.XtraCharts
    ''' <summary>
    ''' Directions of a rectangle gradient.
    ''' </summary>
    Public Enum RectangleGradientMode
        TopToBottom
        BottomToTop
        LeftToRight
        RightToLeft
        TopLeftToBottomRight
        BottomRightToTopLeft
        TopRightToBottomLeft
        BottomLeftToTopRight
        FromCenterHorizontal
        ToCenterHorizontal
        FromCenterVertical
        ToCenterVertical
        FromCenter
        ToCenter
    End Enum
End Namespace
