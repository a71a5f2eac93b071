' Stand-in for DevExpress.XtraCharts.AxisTitle: the title of an axis.
Namespace DevExpress.XtraCharts
    Public Class AxisTitle
        Inherits TitleBase

        Public Property Alignment As StringAlignment = StringAlignment.Center
    End Class
End Namespace
