' Stand-in for DevExpress.XtraCharts.AxisX: the argument axis of an XY diagram.
Namespace DevExpress.XtraCharts
    Public Class AxisX
        Inherits Axis
    End Class
End Namespace
