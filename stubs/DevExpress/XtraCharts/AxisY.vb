' Stand-in for DevExpress.XtraCharts.AxisY: the value axis of an XY diagram.
Namespace DevExpress.XtraCharts
    Public Class AxisY
        Inherits Axis
    End Class
End Namespace
