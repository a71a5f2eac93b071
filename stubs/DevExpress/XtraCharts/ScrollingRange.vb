' Stand-in for DevExpress.XtraCharts.ScrollingRange: the part of an axis that can be scrolled to.
Namespace DevExpress.XtraCharts
    Public Class ScrollingRange
        Inherits RangeBase
    End Class
End Namespace
