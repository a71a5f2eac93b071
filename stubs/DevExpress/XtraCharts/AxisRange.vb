' Stand-in for DevExpress.XtraCharts.AxisRange: the shown part of an axis.
Namespace DevExpress.XtraCharts
    Public Class AxisRange
        Inherits RangeBase

        Public Property ScrollingRange As New ScrollingRange
    End Class
End Namespace
