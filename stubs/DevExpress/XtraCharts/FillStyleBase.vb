' Stand-in for DevExpress.XtraCharts.FillStyleBase: how a surface is filled.
Namespace DevExpress.XtraCharts
    Public Class FillStyleBase
        Inherits ChartElement

        Public Property FillMode As FillMode = FillMode.Empty
        Public Property Options As FillOptionsBase
    End Class
End Namespace
