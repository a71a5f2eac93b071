' Stand-in for DevExpress.XtraCharts.CustomBorder: the border of a label or slice.
Namespace DevExpress.XtraCharts
    Public Class CustomBorder
        Inherits BorderBase
    End Class
End Namespace
