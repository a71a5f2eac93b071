' Stand-in for DevExpress.XtraCharts.TextOrientation: the direction of a text.
Namespace DevExpress.XtraCharts
    Public Enum TextOrientation
        Horizontal
        TopToBottom
        BottomToTop
    End Enum
End Namespace
